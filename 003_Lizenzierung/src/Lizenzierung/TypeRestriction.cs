namespace Lizenzierung
{
	using System;
	using System.Web;
	using System.Xml;
	using System.Security;
	using System.Security.Cryptography;

	// -----------------------------------------------------------------

	#region Anwendungsumgebung des Aufrufs

	/// <summary>
	/// Die Anwendung, von der aus die Lizenz überprüft wird.
	/// </summary>
	///
	internal class TypeRestriction: RestrictionBase
	{
		#region Konstruktion

		/// <summary>
		/// Erzeugt ein neues TypeRestriction Objekt.
		/// </summary>
		///
		public TypeRestriction()
		{
		}
		internal bool QualifiedNameFlag;
		internal bool TrustedAssemblyFlag;

		#endregion

		#region Beschreibung

		/// <summary>
		/// Der Name des Lizenzaspektes.
		/// </summary>
		///
		public override string DisplayName
		{
			get { return ((ResourceFormatter.Format("Anwendungsumgebung des Aufrufs"))); }
		}

		/// <summary>
		/// Die ID dieses Lizenzaspektes.
		/// </summary>
		///
		public override string Description
		{
			get { return (("Assemblies")); }
		}

		#endregion

		// -------------------------------------------------------------

		#region Einstellungen

		/// <summary>
		/// Gibt an, ob die vollqualifizierten Namen geprüft werden.
		/// </summary>
		///
		public bool QualifiedNames
		{
			get { return (QualifiedNameFlag); }
			set
			{
				ValidateContext();
				if (QualifiedNameFlag == value)
					return;

				QualifiedNameFlag = value;
				base.RaiseNamedChanged(("FileName"));
			}
		}

		/// <summary>
		/// Gibt an, ob nur vertrauenswürdige Assemblies akzeptiert werden.
		/// </summary>
		///
		public bool TrustedAssembliesOnly
		{
			get { return (TrustedAssemblyFlag); }
			set
			{
				ValidateContext();
				if (TrustedAssemblyFlag == value)
					return;

				TrustedAssemblyFlag = value;
				base.RaiseNamedChanged(("StrongName"));
			}
		}

		#endregion

		// -------------------------------------------------------------

		#region Filter

		/// <summary>
		/// Erzeugt die Filterliste dieses Aspektes.
		/// </summary>
		///
		protected override FlagList CreateFilter()
		{
			return (new FlagList(31, ("Assemblies")));
		}

		#endregion

		// -------------------------------------------------------------

		#region Typvergleich

		protected override bool MatchesHierarchy(string subject, Type type, EvaluationContext context,
			bool getFullQualifiedAssemblyName)
		{
			if (subject.StartsWith(("!")))
			{
				String realSubject = subject.Substring(1);
					
				if (MatchesType(realSubject, type, getFullQualifiedAssemblyName))
					return (true);
			}
			else
			{ // suche die Basisklassenkette
				Type t0 = type;
				while (t0 != null)
				{ // Prüfung
					if (MatchesType(subject, t0, getFullQualifiedAssemblyName))
						return (true);

					t0 = t0.BaseType;
				}
			}

			return (false);
		}

		private bool MatchesType(string subject, Type type, bool getFullQualifiedAssemblyName)
		{
			// Bei TrustedAssemblyFlag muss die Assembly geprüft werden
			if (TrustedAssemblyFlag && type.Assembly.Location != null)
			{
				if (! ArgumentGuard.T(type.Assembly.Location))
					return (false);
			}

			// Namen jetzt prüfen
			if (getFullQualifiedAssemblyName)
			{
				if (type.AssemblyQualifiedName == subject ||
						AssemblyInspector.T(type) == subject)
				{
					return (true);
				}
			}
			else
			{
				if (type.FullName == subject)
					return (true);
			}

			return (false);
		}

		#endregion

		// -------------------------------------------------------------

		#region Serialisierung

		/// <summary>
		/// Serialisiert das TypeRestriction Objekt in xml.
		/// </summary>
		///
		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			if (QualifiedNameFlag)
				writer.WriteAttributeString(("file"), ("1"));

			if (TrustedAssemblyFlag)
				writer.WriteAttributeString(("strong"), ("1"));

			return (base.WriteXmlContent(writer, signing));
		}

		/// <summary>
		/// Deserialisiert das TypeRestriction Objekt aus xml.
		/// </summary>
		///
		protected override bool ReadXmlContent(XmlReader reader)
		{
			QualifiedNameFlag = reader.GetAttribute(("file")) == ("1");
			TrustedAssemblyFlag = reader.GetAttribute(("strong")) == ("1");

			return (base.ReadXmlContent(reader));
		}

		#endregion
	}

	#endregion

	#region Einschleusung

	/// <summary>
	/// Prüft, welche Anwendungen berechtigt sind.
	/// </summary>
	///
	[Serializable]
	internal partial class ServerConnection: XmlPersistable
	{
		#region Konstruktion

		/// <summary>
		/// Erzeugt ein neues ServerConnection Objekt.
		/// </summary>
		///
		public ServerConnection()
		{
			LinkValue = new t(null);
			((RangeItemBase) LinkValue).Changed += new RangeChangedHandler(this.OnLinkChanged);
		}
		internal string AddressValue;
		internal t LinkValue;
		internal bool SecureFlag;

		void OnLinkChanged(object sender, LicenseChangedEventArgs e)
		{
			this.RaiseChanged(e);
		}

		#endregion

		#region Beschreibung

		/// <summary>
		/// Der Name des Lizenzaspektes.
		/// </summary>
		///
		public override string DisplayName
		{
			get { return ((ResourceFormatter.Format("Einschleusung"))); }
		}

		/// <summary>
		/// Die ID dieses Lizenzaspektes.
		/// </summary>
		///
		public override string Description
		{
			get { return (("Injection")); }
		}

		/// <summary>
		/// Der Text, der angezeigt wird, wenn die Lizenzprüfung fehlschlägt.
		/// </summary>
		///
		public string Message
		{
			get { return (AddressValue); }
			set
			{
				ValidateContext();
				if (AddressValue != value)
				{
					AddressValue = value;
					base.RaiseNamedChanged(("Message"));
				}
			}
		}

		/// <summary>
		/// Ein Alias.
		/// </summary>
		///
		public string Alias
		{
			get;
			set;
		}

		/// <summary>
		/// Die Liste der Anwendungen.
		/// </summary>
		///
		public t Applications
		{
			get { return (LinkValue); }
		}

		#endregion

		#region Prüfung des aufrufenden Moduls

		/// <summary>
		/// Gibt an, ob das aufrufende Modul geprüft werden soll.
		/// </summary>
		///
		public bool VerifyCallingModule
		{
			get { return (SecureFlag); }
			set
			{
				ValidateContext();
				if (SecureFlag != value)
				{
					SecureFlag = value;
					base.RaiseNamedChanged(("ModuleVerification"));
				}
			}
		}

		#endregion

		// -------------------------------------------------------------

		/// <summary>
		/// Gibt an ob die angegebene Anwendung berechtigt ist.
		/// </summary>
		/// <exception cref="ArgumentNullException"/>
		/// <exception cref="ArgumentException" />
		///
		protected virtual ConnectionState Probe(EvaluationContext context, string application)
		{
			return (this.T(context, application));
		}

		/// <summary>
		/// Gibt an ob die angegebene Anwendung berechtigt ist.
		/// </summary>
		/// <exception cref="ArgumentNullException"/>
		/// <exception cref="ArgumentException" />
		///
		public bool CanConnect(EvaluationContext context, string application)
		{
			return (this.Probe(context, application) == (ConnectionState) 4);
		}

		// -------------------------------------------------------------

		#region Serialisierung

		/// <summary>
		/// Deserialisiert das ServerConnection Objekt aus xml.
		/// </summary>
		///
		protected override bool ReadXmlContent(XmlReader reader)
		{
			LinkValue.U();

			AddressValue = reader.GetAttribute(("message"));

			SecureFlag = reader.GetAttribute(("peVerification")) == ("1");

			if (reader.IsEmptyElement)
			{
				reader.Read();
				return (true);
			}

			reader.Read();

			while (! reader.EOF)
			{
				if (reader.IsStartElement())
				{
					switch (reader.Name)
					{
					case ("Application"):
						if (! LinkValue.T(reader))
							return (false);
						break;

					default:
						reader.Skip();
						break;
					}
				}
				else
				{
					reader.Read();
					break;
				}
			}
			return (true);
		}

		/// <summary>
		/// Serialisiert das ServerConnection Objekt in xml.
		/// </summary>
		///
		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			if (AddressValue != null)
				writer.WriteAttributeString(("message"), AddressValue);
			if (SecureFlag)
				writer.WriteAttributeString(("peVerification"), ("1"));

			LinkValue.T(writer, signing);

			return (true);
		}

		#endregion
	}

	#endregion

	#region Portabilitätschecksum

	/// <summary>
	/// Prüft die Gültigkeit anhand der Portabilität.
	/// </summary>
	///
	[Serializable]
	internal partial class OptionalValidation: XmlPersistable
	{
		#region Konstruktion

		/// <summary>
		/// Erzeugt ein neues OptionalValidation Objekt.
		/// </summary>
		///
		public OptionalValidation()
		{
		}
		internal bool EnabledValue = true;

		#endregion

		// -------------------------------------------------------------

		/// <summary>
		/// Der Name des Lizenzaspektes.
		/// </summary>
		///
		public override string DisplayName
		{
			get { return ((ResourceFormatter.Format("Portabilitätsprüfsumme"))); }
		}

		/// <summary>
		/// Die ID dieses Lizenzaspektes.
		/// </summary>
		///
		public override string Description
		{
			get { return (("PortableDeployment")); }
		}

		// -------------------------------------------------------------

		/// <summary>
		/// Gibt an, ob die Prüfung unabhängig erfolgt.
		/// </summary>
		///
		public bool Enabled
		{
			get { return (EnabledValue); }
			set
			{
				ValidateContext();
				if (EnabledValue != value)
				{
					EnabledValue = value;
					base.RaiseNamedChanged(("Independent"));
				}
			}
		}

		#region Serialisierung

		/// <summary>
		/// Gibt das Ergebnis der Gültigkeitsprüfung zurück.
		/// </summary>
		///
		public override ConnectionState Evaluate(EvaluationContext context)
		{
			return (this.T(context, false));
		}

		/// <summary>
		/// Gibt das Ergebnis der Gültigkeitsprüfung zurück.
		/// </summary>
		///
		public override ConnectionState EvaluateWithContext(EvaluationContext context)
		{
			return (this.T(context, true));
		}

		/// <summary>
		/// Deserialisiert das OptionalValidation Objekt aus xml.
		/// </summary>
		///
		protected override bool ReadXmlContent(XmlReader reader)
		{
			EnabledValue = reader.GetAttribute(("independent")) != ("0");

			return (ReadChildren(reader));
		}

		/// <summary>
		/// Serialisiert das OptionalValidation Objekt in xml.
		/// </summary>
		///
		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			if (!EnabledValue)
				writer.WriteAttributeString(("independent"), ("0"));

			return (true);
		}

		#endregion
	}

	#endregion

	#region Plattform

	/// <summary>
	/// Ein Lizenzaspekt zur Prüfung der Plattform.
	/// </summary>
	///
	[Serializable]
	internal partial class ExpiryCheck: ValidationBase
	{
		#region Konstruktion

		/// <summary>
		/// Erzeugt ein neues ExpiryCheck Objekt.
		/// </summary>
		///
		public ExpiryCheck()
		{
		}
		internal ExpiryStrategy StrategyValue = (ExpiryStrategy) 1;
		internal bool ActiveFlag = true;
		[NonSerialized]
		internal ExpiryWatcher Watcher;
		internal bool WarnFlag = false;
		internal bool StrictFlag = false;

		#endregion

		// -------------------------------------------------------------

		#region Beschreibung

		/// <summary>
		/// Der Name des Lizenzaspektes.
		/// </summary>
		///
		public override string DisplayName
		{
			get { return ((ResourceFormatter.Format("Plattform"))); }
		}

		/// <summary>
		/// Die ID dieses Lizenzaspektes.
		/// </summary>
		///
		public override string Description
		{
			get { return (("Platform")); }
		}

		#endregion

		#region Einstellungen

		/// <summary>
		/// Die Art der Prüfung.
		/// </summary>
		///
		public ExpiryStrategy Strategy
		{
			get { return (StrategyValue); }
			set
			{
				ValidateContext();

				if (StrategyValue != value)
				{
					StrategyValue = value;
					base.RaiseNamedChanged(("OperatingSystem"));
				}
			}
		}

		#endregion

		// -------------------------------------------------------------

		#region Plattformtest

		/// <summary>
		/// Gibt an, ob die Prüfung aktiv ist.
		/// </summary>
		///
		public bool Active
		{
			get { return (ActiveFlag); }
			set
			{
				ValidateContext();
				if (ActiveFlag != value)
				{
					ActiveFlag = value;
					base.RaiseNamedChanged(("VerifyFramework"));
				}
			}
		}

		/// <summary>
		/// Gibt an, ob beim Ablauf gewarnt wird.
		/// </summary>
		///
		public bool WarnOnExpiry
		{
			get { return (WarnFlag); }
			set
			{
				ValidateContext();
				if (WarnFlag != value)
				{
					WarnFlag = value;
					base.RaiseNamedChanged(("IsCompactFramework"));
				}
			}
		}

		/// <summary>
		/// Gibt an, ob streng geprüft wird.
		/// </summary>
		///
		public bool StrictMode
		{
			get { return (StrictFlag); }
			set
			{
				ValidateContext();
				if (StrictFlag != value)
				{
					StrictFlag = value;
					base.RaiseNamedChanged(("IsMono"));
				}
			}
		}

		#endregion

		// -------------------------------------------------------------

		#region Prüfung

		/// <summary>
		/// Führt die Prüfung der Plattform durch.
		/// </summary>
		/// <exception cref="ArgumentException" />
		///
		public override ConnectionState Validate(EvaluationContext context)
		{
			ArgumentGuard.NotNull(context, ("context"));

			T();
			if (Watcher.T(-1))
			{
				ConnectionState result = b(context);
				switch (result)
				{
				case (ConnectionState) 1:
				case (ConnectionState) 2:
					return (result);
				case (ConnectionState) 0:
					return (context.Report(("Prüfung der Plattformkompatibilität: Eine spezifische Lizenz für dieses Betriebssystem wurde nicht gefunden."), this));
				}
			}

			return (base.Validate(context));
		}

		/// <summary>
		/// Gibt an, ob die angegebene Grenze eingehalten wird.
		/// </summary>
		///
		protected override bool IsWithinLimit(int maxAmount)
		{
			if (T().T(maxAmount))
				return true;

			return false;
		}

		/// <summary>
		/// Startet die Prüfung mit dem angegebenen Wert.
		/// </summary>
		///
		public override void Start(EvaluationContext context, int value)
		{
			if (! ArgumentGuard.T(typeof (LicenseEntry)) && ! ArgumentGuard.T())
				return;

			base.Start(context, value);

			this.SetValue(("platform_test"), null);

			this.T().T(this);
		}

		#endregion
	}

	#endregion

	#region Modul

	/// <summary>
	/// Ein Lizenzaspekt, der die ladbaren COM- und Platform
	/// Invocation-Module verwaltet.
	/// </summary>
	///
	[Serializable]
	internal partial class AccessRules: XmlPersistable
	{
		#region Konstruktion

		/// <summary>
		/// Erzeugt ein neues AccessRules Objekt.
		/// </summary>
		///
		public AccessRules()
		{
			AllowList = new RuleList();
			AllowList.Changed += new RangeChangedHandler(this.OnAllowListChanged);
			DenyList = new RuleList();
			DenyList.Changed += new RangeChangedHandler(this.OnDenyListChanged);
		}
		internal RuleList AllowList;
		internal RuleList DenyList;

		void OnDenyListChanged(object sender, LicenseChangedEventArgs e)
		{
			ForwardChange(sender, ("COM"), e);
		}

		void OnAllowListChanged(object sender, LicenseChangedEventArgs e)
		{
			ForwardChange(sender, ("DllPInvoke"), e);
		}

		#endregion

		#region Beschreibung

		/// <summary>
		/// Der Name des Lizenzaspektes.
		/// </summary>
		///
		public override string DisplayName
		{
			get { return ((ResourceFormatter.Format("Module"))); }
		}

		/// <summary>
		/// Die ID dieses Lizenzaspektes.
		/// </summary>
		///
		public override string Description
		{
			get { return (("Modules")); }
		}
		#endregion

		#region Einstellungen

		/// <summary>
		/// Gibt an, welche Module überhaupt ladbar sind.
		/// </summary>
		///
		public RuleList Allow
		{
			get { return (AllowList); }
		}

		/// <summary>
		/// Gibt an, welche Module überhaupt ladbar sind.
		/// </summary>
		///
		public RuleList Deny
		{
			get { return (DenyList); }
		}

		#endregion

		#region Serialisierung

		/// <summary>
		/// Prüft, ob die Module freigegeben sind.
		/// </summary>
		/// <exception cref="ArgumentException"/>
		///
		public override ConnectionState Evaluate(EvaluationContext context)
		{
			if (T(context))
				return (base.Evaluate(context));

			return (context.Report(("Modul iniitialisierung ist nicht freigegeben worden."), this));
		}

		/// <summary>
		/// Gibt das Ergebnis für die Module zurück.
		/// </summary>
		///
		public override ValidationOutcome Execute(EvaluationContext context)
		{
			if (! T(context))
				return (ValidationOutcome.Expired);

			return (base.Execute(context));
		}

		/// <summary>
		/// Liest die Modul Eigenschaften.
		/// </summary>
		///
		protected override bool ReadXmlContent(XmlReader reader)
		{
			DenyList.Clear();
			AllowList.Clear();

			if (reader.IsEmptyElement)
			{
				reader.Read();
				return (true);
			}

			reader.Read();

			while (! reader.EOF)
			{
				if (reader.IsStartElement())
				{
					switch (reader.Name)
					{
					case ("DllPInvoke"):
						if (ReadRules(AllowList, reader))
							continue;
						return (false);

					case ("COM"):
						if (ReadRules(DenyList, reader))
							continue;
						return (false);

					case ("Aspekt"):
						if (! ReadChild(reader))
							return (false);
						break;

					default:
						reader.Skip();
						break;
					}
				}
				else
				{
					reader.Read();
					break;
				}
			}
			return (true);
		}

		/// <summary>
		/// Liest die Modul Datensätze.
		/// </summary>
		static bool ReadRules(RuleList dest, XmlReader reader)
		{
			if (reader.IsEmptyElement)
			{
				reader.Read();
				return (true);
			}

			reader.Read();

			while (! reader.EOF)
			{
				if (reader.IsStartElement())
				{
					if (reader.Name == ("Module"))
					{
						AccessRule module = new AccessRule();

						if (! module.T(reader))
							return (false);

						dest.Add(module);
					}
					else
						reader.Skip();
				}
				else
				{
					reader.Read();
					break;
				}
			}
			return (true);
		}

		/// <summary>
		/// Schreibt die Modul Datensätze.
		/// </summary>
		///
		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			if (AllowList.Count > 0)
			{
				writer.WriteStartElement(("DllPInvoke"));
	
				foreach (AccessRule module in AllowList)
				{
					if (! module.T(writer))
						return (false);
				}
				writer.WriteEndElement();
			}
			if (DenyList.Count > 0)
			{
				writer.WriteStartElement(("COM"));
	
				foreach (AccessRule module in DenyList)
				{
					if (! module.T(writer))
						return (false);
				}

				writer.WriteEndElement();
			}

			return (true);
		}

		/// <summary>
		/// Aktualisiert die Listen.
		/// </summary>
		///
		protected internal override void MakeReadOnly()
		{
			base.MakeReadOnly();
			AllowList.MakeReadOnly();
			DenyList.MakeReadOnly();
		}

		#endregion
	}

	#endregion

	// -----------------------------------------------------------------
}
