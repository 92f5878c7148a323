namespace Lizenzierung
{
	using System;
	using System.Collections.Generic;
	using System.Xml;

	// -----------------------------------------------------------------

	#region Lizenzpaket

	/// <summary>
	/// Ein Lizenzaspekt mit einer Liste von Einträgen und einer Anzahl.
	/// </summary>
	///
	[Serializable]
	internal partial class LicenseBundle: XmlPersistable, W
	{
		#region Konstruktion

		static LicenseBundle()
		{
			StatusTexts = new List<string>();
			StatusTexts.Add(("Bundle"));
			StatusTexts.Add(("Unbundled"));
		}

		/// <summary>
		/// Erzeugt ein neues LicenseBundle Objekt.
		/// </summary>
		///
		public LicenseBundle()
		{
			EntryCollection = new CodeList();
			((RangeCollectionBase) EntryCollection).Changed += new RangeChangedHandler(this.OnEntriesChanged);
		}
		internal static readonly List<string> StatusTexts;
		internal readonly CodeList EntryCollection;
		internal int CountValue;
		internal string StatusText;

		private void OnEntriesChanged(object sender, LicenseChangedEventArgs e)
		{
			ForwardChange(sender, ("Entries"), e);
		}

		#endregion

		#region Beschreibung

		/// <summary>
		/// Der Name des Lizenzaspektes.
		/// </summary>
		///
		public override string DisplayName
		{
			get { return ((ResourceFormatter.Format("Lizenzpaket"))); }
		}

		/// <summary>
		/// Die ID dieses Lizenzaspektes.
		/// </summary>
		///
		public override string Description
		{
			get { return (("Bundle")); }
		}

		/// <summary>
		/// Der Status der letzten Prüfung.
		/// </summary>
		///
		public override string Tag
		{
			get { return (StatusText ?? ("Bundle")); }
		}

		/// <summary>
		/// Die möglichen Statustexte.
		/// </summary>
		///
		public override IList<string> Categories
		{
			get { return (StatusTexts); }
		}

		#endregion

		// -------------------------------------------------------------

		#region Einstellungen

		/// <summary>
		/// Die Anzahl.
		/// </summary>
		///
		public int Count
		{
			get { return (CountValue); }
			set
			{
				ValidateContext();
				if (CountValue != value)
				{
					CountValue = value;
					base.RaiseNamedChanged(("Count"));
				}
			}
		}

		/// <summary>
		/// Die Liste der Einträge.
		/// </summary>
		///
		public CodeList Entries
		{
			get { return (EntryCollection); }
		}

		#endregion

		// -------------------------------------------------------------

		#region Prüfung

		/// <summary>
		/// Aktualisiert die Einträge.
		/// </summary>
		///
		protected internal override void MakeReadOnly()
		{
			EntryCollection.MakeReadOnly();
			base.MakeReadOnly();
		}

		/// <summary>
		/// Prüft, ob die Lizenz unter den angegebenen Bedingungen eingesetzt
		/// werden darf.
		/// </summary>
		///
		public override ConnectionState Evaluate(EvaluationContext context)
		{
			StatusText = T(context) ? ("Bundle") : ("Unbundled");
			return (base.Evaluate(context));
		}

		/// <summary>
		/// Prüft, ob die Lizenz unter den angegebenen Bedingungen eingesetzt
		/// werden darf.
		/// </summary>
		///
		public override ConnectionState EvaluateWithContext(EvaluationContext context)
		{
			StatusText = T(context) ? ("Bundle") : ("Unbundled");
			return (base.EvaluateWithContext(context));
		}

		#endregion

		// -------------------------------------------------------------

		#region Serialisierung

		/// <summary>
		/// Serialisiert das LicenseBundle Objekt in xml.
		/// </summary>
		///
		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			if (signing == (SigningKey) 1)
				T(LicenseInfo2.edq);

			if (CountValue > 0)
				writer.WriteAttributeString(("count"), CountValue.ToString());

			foreach (string entry in EntryCollection)
			{
				writer.WriteStartElement(("entry"));
				writer.WriteAttributeString(("value"), SystemHelper.HtmlEncode(entry));
				writer.WriteEndElement();
			}
			return (true);
		}

		/// <summary>
		/// Deserialisiert das LicenseBundle Objekt aus xml.
		/// </summary>
		///
		protected override bool ReadXmlContent(XmlReader reader)
		{
			string attributeValue = reader.GetAttribute(("count"));
			CountValue = attributeValue == null ? 0 : SystemHelper.ParseIntText(attributeValue);

			EntryCollection.Clear();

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
					case ("entry"):
						attributeValue = reader.GetAttribute(("value"));
						if (attributeValue == null)
							return (false);

						EntryCollection.Add(SystemHelper.HtmlDecode(attributeValue));

						reader.Read();
						break;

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

		#endregion

		// -------------------------------------------------------------

		#region Statusbezeichnungen

		/// <summary>
		/// Die Bezeichnungen der Verbindungszustände.
		/// </summary>
		///
		internal class BundleStatusNames
		{
			internal const string DisconnectedText = "Disconnected";
			internal const string OnlineText = "Online";
		}

		#endregion
	}

	#endregion

	// -----------------------------------------------------------------
}
