namespace Lizenzierung
{
	using System;
	using System.Xml;
	using System.Windows.Forms;
	using System.ComponentModel.Design;

	// -----------------------------------------------------------------

	#region Gültigkeitsdauer

	/// <summary>
	/// Ein Lizenzaspekt zur Prüfung einer zeitlich begrenzten Gültigkeit der
	/// Lizenz.
	/// </summary>
	///
	internal class LicenseFeature: LicenseBase, U
	{
		#region Konstruktion

		/// <summary>
		/// Erzeugt ein neues LicenseFeature Objekt.
		/// </summary>
		///
		public LicenseFeature()
		{
		}
		internal string IdentifierValue;
		internal string LabelValue;
		internal string KeyValue;
		internal string TokenValue;
		internal string CommentValue;
		internal int QuantityValue;
		internal FeatureMode ModeValue = FeatureMode.ExplicitDate;
		internal bool VisibleFlag = true;
		internal bool TrialFlag = false;
		internal bool RenewFlag = true;
		internal bool EnabledFlag = true;

		#endregion

		#region Beschreibung

		/// <summary>
		/// Der Name des Lizenzaspektes.
		/// </summary>
		///
		public override string DisplayName
		{
			get { return ((ResourceFormatter.Format("Gültigkeitsdauer"))); }
		}

		/// <summary>
		/// Die ID dieses Lizenzaspektes.
		/// </summary>
		///
		public override string Description
		{
			get { return (("Time")); }
		}

		#endregion

		// -------------------------------------------------------------

		#region Anzuzeigende Daten im Lizenzdialog

		/// <summary>
		/// Die Kennung dieses Lizenzaspektes.
		/// </summary>
		///
		public string Identifier
		{
			get { return (IdentifierValue); }
			set
			{
				ValidateContext();
				if (IdentifierValue != value)
				{
					IdentifierValue = value;
					base.RaiseNamedChanged(("Identifier"));
				}
			}
		}

		/// <summary>
		/// Ein Schlüssel zu dieser Lizenz.
		/// </summary>
		/// <exception cref="ArgumentException"/>
		///
		public string Key
		{
			get { return (KeyValue); }
			set
			{
				ValidateContext();
				if (KeyValue != value)
				{
					global::ArgumentGuard.CheckText(value, true);

					KeyValue = value;
					base.RaiseNamedChanged(("Key"));
				}
			}
		}

		/// <summary>
		/// Eine Kennzeichnung zu dieser Lizenz.
		/// </summary>
		/// <exception cref="ArgumentException"/>
		///
		public string Token
		{
			get { return (TokenValue); }
			set
			{
				ValidateContext();
				if (TokenValue != value)
				{
					global::ArgumentGuard.CheckText(value, true);

					TokenValue = value;
					base.RaiseNamedChanged(("Token"));
				}
			}
		}

		/// <summary>
		/// Ein Kommentar zu dieser Lizenz.
		/// </summary>
		/// <exception cref="ArgumentException"/>
		///
		public string Comment
		{
			get { return (CommentValue); }
			set
			{
				ValidateContext();
				if (CommentValue != value)
				{
					global::ArgumentGuard.CheckText(value, true);

					CommentValue = value;
					base.RaiseNamedChanged(("Language"));
				}
			}
		}

		#endregion

		// -------------------------------------------------------------

		#region Gültigkeitsdauer

		/// <summary>
		/// Gibt an, wie die Zeitangabe EndDate interpretiert wird.
		/// </summary>
		///
		public FeatureMode EndDateType
		{
			get { return (ModeValue); }
			set
			{
				ValidateContext();
				if (ModeValue != value)
				{
					ModeValue = value;
					base.RaiseNamedChanged(("EndDateType"));
				}
			}
		}

		/// <summary>
		/// Gibt an, ob die Lizenz intern verwendet wird.
		/// </summary>
		///
		public bool IsInternal
		{
			get { return (TrialFlag); }
			set
			{
				ValidateContext();
				if (TrialFlag != value)
				{
					TrialFlag = value;
					base.RaiseNamedChanged(("IsInternal"));
				}
			}
		}

		/// <summary>
		/// Zeichenfolge, die die Lizenz anhand der in EndDateType festgelegten
		/// Art und Weise beschränkt.
		/// </summary>
		/// <exception cref="ArgumentException"/>
		///
		public override string EndDate
		{
			get { return (LabelValue); }
			set
			{
				ValidateContext();
				if (LabelValue != value)
				{
					global::ArgumentGuard.CheckText(value, true);

					LabelValue = value;
					base.RaiseNamedChanged(("EndDate"));
				}
			}
		}

		#endregion

		// -------------------------------------------------------------

		#region Prüfung

		/// <summary>
		/// Die Anzahl an Tagen, die die Lizenz noch eingesetzt werden darf, wird
		/// bei der Prüfung neu bestimmt.
		/// </summary>
		///
		public override bool UpdatesRemainingDaysAtValidation
		{
			get { return (true); }
		}

		/// <summary>
		/// Die Grenze in Tagen zur Anzeige des Hinweises.
		/// </summary>
		/// <exception cref="ArgumentOutOfRangeException"/>
		///
		public int DaysBeforeDeadlineWarning
		{
			get { return (QuantityValue); }
			set
			{
				ValidateContext();
				ArgumentGuard.CheckMinimum(value, 0, ("DaysBeforeDeadlineWarning"));
				if (QuantityValue != value)
				{
					QuantityValue = value;
					base.RaiseNamedChanged(("DaysBeforeDeadlineWarning"));
				}
			}
		}

		/// <summary>
		/// Gibt an, ob die Lizenz beim Verlängern gesondert behandelt wird.
		/// </summary>
		///
		public bool IgnoreOnExtend
		{
			get { return (VisibleFlag); }
			set
			{
				ValidateContext();
				if (VisibleFlag != value)
				{
					VisibleFlag = value;
					base.RaiseNamedChanged(("IgnoreOnExtend"));
				}
			}
		}

		/// <summary>
		/// Gibt an, ob ein Support-Passwort verwendet wird.
		/// </summary>
		///
		public bool UseSupportPW
		{
			get { return (RenewFlag); }
			set
			{
				ValidateContext();
				if (RenewFlag != value)
				{
					RenewFlag = value;
					base.RaiseNamedChanged(("UseSupportPW"));
				}
			}
		}

		/// <summary>
		/// Gibt an, ob ein Dokumentationsschlüssel verwendet wird.
		/// </summary>
		///
		public bool UseDocuKey
		{
			get { return (EnabledFlag); }
			set
			{
				ValidateContext();
				if (EnabledFlag != value)
				{
					EnabledFlag = value;
					base.RaiseNamedChanged(("UseDocuKey"));
				}
			}
		}

		#endregion

		// -------------------------------------------------------------

		#region Zeitbasierte Operationen

		/// <summary>
		/// Gibt das Ergebnis für das Ende dieser Lizenz zurück.
		/// </summary>
		/// <exception cref="ArgumentException" />
		///
		public override ValidationOutcome Execute(EvaluationContext context)
		{
			if (EndDateType == FeatureMode.None)
				return base.Execute(context);

			if (EndDateType == FeatureMode.ExplicitDate)
				return ValidationOutcome.Final;

			ValidationOutcome baseValue = base.Execute(context);

			if (baseValue != ValidationOutcome.Unlimited)
			{
				if (EndDateType == FeatureMode.InitialDate)
					return ValidationOutcome.Final;

				return (baseValue);
			}

			if (EndDateType == FeatureMode.ReleaseDate)
				return ValidationOutcome.Final;

			return (baseValue);
		}

		/// <summary>
		/// Gibt an, ob die Lizenz noch verfügbar ist.
		/// </summary>
		///
		public bool IsAvailable(EvaluationContext context)
		{
			ValidationOutcome deadline = base.Execute(context);

			if (deadline == ValidationOutcome.Expired || deadline == ValidationOutcome.Final)
				return (false);

			return (true);
		}

		#endregion

		// -------------------------------------------------------------

		#region Serialisierung

		/// <summary>
		/// Deserialisiert das LicenseFeature Objekt aus xml.
		/// </summary>
		///
		protected override bool ReadXmlContent(XmlReader reader)
		{
			IdentifierValue = reader.GetAttribute(("desc"));
			LabelValue = SystemHelper.HtmlDecode(reader.GetAttribute(("comment")));
			KeyValue = SystemHelper.HtmlDecode(reader.GetAttribute(("utag")));
			TokenValue = SystemHelper.HtmlDecode(reader.GetAttribute(("mtag")));
			CommentValue = SystemHelper.HtmlDecode(reader.GetAttribute(("lang")));

			string value = reader.GetAttribute(("endType"));
			if (value != null)
				ModeValue = (FeatureMode) SystemHelper.ParseIntText(value);
			else
				ModeValue = FeatureMode.ExplicitDate;

			VisibleFlag = reader.GetAttribute(("reactivation")) != ("0");
			TrialFlag = reader.GetAttribute(("internal")) == ("1");
			RenewFlag = reader.GetAttribute(("support")) != ("0");
			EnabledFlag = reader.GetAttribute(("docukey")) != ("0");

			value = reader.GetAttribute(("before"));
			if (value != null)
				QuantityValue = SystemHelper.ParseIntText(value);
			else
				QuantityValue = 0;

			if (! base.ReadXmlContent(reader))
				return (false);
			return (ReadChildren(reader));
		}

		/// <summary>
		/// Serialisiert das LicenseFeature Objekt in xml.
		/// </summary>
		///
		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			if (IdentifierValue != null)
				writer.WriteAttributeString(("desc"), IdentifierValue);

			if (ModeValue != FeatureMode.ExplicitDate)
				writer.WriteAttributeString(("endType"), (int) ModeValue + "");

			if (TrialFlag)
				writer.WriteAttributeString(("internal"), ("1"));

			if (!VisibleFlag)
				writer.WriteAttributeString(("reactivation"), ("0"));

			if (LabelValue != null)
				writer.WriteAttributeString(("comment"), SystemHelper.HtmlEncode(LabelValue));

			if (KeyValue != null)
				writer.WriteAttributeString(("utag"), SystemHelper.HtmlEncode(KeyValue));

			if (TokenValue != null)
				writer.WriteAttributeString(("mtag"), SystemHelper.HtmlEncode(TokenValue));

			if (CommentValue != null)
				writer.WriteAttributeString(("lang"), SystemHelper.HtmlEncode(CommentValue));

			if (!EnabledFlag)
				writer.WriteAttributeString(("docukey"), ("0"));

			if (QuantityValue != 0)
				writer.WriteAttributeString(("before"), (QuantityValue.ToString()));

			if (!RenewFlag)
				writer.WriteAttributeString(("support"), ("0"));

			return (base.WriteXmlContent(writer, signing));
		}

		#endregion
		
		// -------------------------------------------------------------

		#region Typ des Enddatums

		/// <summary>
		/// Die Bezeichnungen der Bedingungen für die Gültigkeitsdauer der Lizenz.
		/// </summary>
		///
		public class FeatureModes
		{
			/// <summary>
			/// Die Gültigkeitsdauer wird einmalig erschöpft.
			/// </summary>
			///
			internal const string DefaultMode = "DEFAULT";

			/// <summary>
			/// Die Gültigkeit wird bei Wartung der Lizenz verlängert.
			/// </summary>
			///
			internal const string ExtendMode = "EXTEND";
		}

		#endregion
	}

	#endregion

	// -----------------------------------------------------------------
}
