namespace Lizenzierung
{
	using System;
	using System.Xml;

	// -----------------------------------------------------------------

	#region Dokumentationsschlüssel

	/// <summary>
	/// Eine Klasse zur Prüfung der Gültigkeitsdauer einer Lizenz über einen
	/// Dokumentationsschlüssel.
	/// </summary>
	///
	[Serializable]
	internal partial class ActivationPolicy: XmlPersistable
	{
		#region Konstruktion

		/// <summary>
		/// Erzeugt ein neues ActivationPolicy Objekt.
		/// </summary>
		///
		public ActivationPolicy()
		{
			IntervalSeconds = DefaultMinimumSupportedMonthsRemaining;
			EntryList = new StringList();
		}

		/// <summary>
		/// Der Standardwert für die Anzahl der Monate.
		/// </summary>
		///
		internal const int DefaultMinimumSupportedMonthsRemaining = 1200;

		#endregion

		#region Beschreibung

		/// <summary>
		/// Der Name des Lizenzaspektes.
		/// </summary>
		///
		public override string DisplayName
		{
			get { return ((ResourceFormatter.Format("Dokumentationsschlüssel"))); }
		}

		/// <summary>
		/// Die ID dieses Lizenzaspektes.
		/// </summary>
		///
		public override string Description
		{
			get { return (("Documentation")); }
		}

		#endregion

		#region Gültigkeitsdauer

		/// <summary>
		/// Gibt an, wieviele Monate mindestens ab dem heutigen Tag unterstützt
		/// werden muss, damit die Gültigkeitsprüfung bestanden ist.
		/// Als Standardwert werden 1200 Monate gesetzt.
		/// </summary>
		/// <exception cref="ArgumentOutOfRangeException"/>
		///
		public int Alignment
		{
			get { return (IntervalSeconds); }
			set
			{
				ValidateContext();
				ArgumentGuard.CheckMinimum(value, 5, ("MinimumSupportedMonthsRemaining"));

				if (IntervalSeconds != value)
				{
					IntervalSeconds = value;
					base.RaiseNamedChanged(("MinimumSupportedMonthsRemaining"));
				}
			}
		}
		internal int IntervalSeconds;

		#endregion

		#region Unterstützte Dokumentationsschlüssel

		/// <summary>
		/// Die Liste der unterstützten Dokumentationsschlüssel.
		/// </summary>
		///
		public StringList SupportedDocumentationKeys
		{
			get { return (EntryList); }
		}
		internal StringList EntryList;

		#endregion

		// -------------------------------------------------------------

		#region Prüfung

		/// <summary>
		/// Prüft, ob die Lizenz unter den angegebenen Bedingungen eingesetzt
		/// werden darf.
		/// </summary>
		/// <exception cref="ArgumentException" />
		///
		public override ConnectionState Evaluate(EvaluationContext context)
		{
			if (! T(context, true))
				return ((ConnectionState) 0);

			return (base.Evaluate(context));
		}

		#endregion

		// -------------------------------------------------------------

		#region Datums- und Zeitangaben

		private static void WriteTimestamp(byte[] bytes, int index, DateTime dateTime)
		{
			// Datum serialisieren:
			//   Das Datum wird ab dem 1. Januar 1900 00:00:00 Uhr gerechnet.
			//   Die ganzen Sekunden stehen in den ersten vier Bytes, der
			//   Bruchteil einer Sekunde, auf 2^32 skaliert, in den folgenden
			//   vier Bytes.
			double millis = (dateTime - new DateTime(1900, 1, 1)).TotalMilliseconds;
			ulong seconds = (ulong) (millis / 1000); // Ganzzahlteil
			ulong parts = (ulong) (((millis % 1000) * 4294967296) / 1000); // Bruchteil

			// Sekunden speichern
			bytes[index + 3] = (byte) ((seconds) & 0xff);
			bytes[index + 2] = (byte) ((seconds >> 0x8) & 0xff);
			bytes[index + 1] = (byte) ((seconds >> 0x10) & 0xff);
			bytes[index] = (byte) ((seconds >> 0x18) & 0xff);

			// Bruchteil speichern
			bytes[index + 7] = (byte) ((parts) & 0xff);
			bytes[index + 6] = (byte) ((parts >> 0x8) & 0xff);
			bytes[index + 5] = (byte) ((parts >> 0x10) & 0xff);
			bytes[index + 4] = (byte) ((parts >> 0x18) & 0xff);
		}

		private static double ReadTimestamp(byte[] bytes, int index)
		{
			// Sekunden lesen
			ulong seconds = (ulong) (uint) (
				(bytes[index] << 0x18) |
				(bytes[index + 1] << 0x10) |
				(bytes[index + 2] << 0x8) |
				(bytes[index + 3])
				);
			// Bruchteil lesen
			ulong parts = (ulong) (uint) (
				(bytes[index + 4] << 0x18) |
				(bytes[index + 5] << 0x10) |
				(bytes[index + 6] << 0x8) |
				(bytes[index + 7])
				);

			// In Millisekunden konvertieren
			return ((seconds * 1000) +
				((parts * 1000) / 4294967296UL));
		}

		#endregion

		#region Daten

		/// <summary>
		/// Gibt das Ergebnis dieses Aspektes zurück.
		/// </summary>
		///
		public override ValidationOutcome Execute(EvaluationContext context)
		{
			return ((ValidationOutcome) 0);
		}

		#endregion

		#region Serialisierung

		/// <summary>
		/// Serialisiert das ActivationPolicy Objekt in xml.
		/// </summary>
		///
		protected override bool WriteXmlContent(XmlWriter writer, SigningKey signing)
		{
			if (IntervalSeconds !=
				DefaultMinimumSupportedMonthsRemaining)
			{
				writer.WriteAttributeString(("min"),
					(IntervalSeconds.ToString()));
			}

			foreach (string docKey in EntryList)
			{
				writer.WriteStartElement(("entry"));
				writer.WriteAttributeString(("value"), (SystemHelper.HtmlEncode(docKey)));
				writer.WriteEndElement();
			}
			return (true);
		}

		/// <summary>
		/// Deserialisiert das ActivationPolicy Objekt aus xml.
		/// </summary>
		///
		protected override bool ReadXmlContent(XmlReader reader)
		{
			EntryList.Clear();

			string attributeValue = reader.GetAttribute(("min"));
			if (attributeValue != null)
				IntervalSeconds = SystemHelper.ParseIntText(attributeValue);
			else
				IntervalSeconds = DefaultMinimumSupportedMonthsRemaining;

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

						EntryList.Add(
							SystemHelper.HtmlDecode(attributeValue));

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

		internal static readonly String[] ReservedNames = new string[] {
			"x2f140a5b077bc2fbf07d31a6c69ffd4",
			"x8b2ac0a50cc64a47b6e165a027b706b",
			"x87424e20bec244d47ed1a52dc81e54a",
			"x8aa94fb071becf510383e53fb3456c0",
			"xc95998d9983f22f7df652308a2c8317",
			"x526b22c83249788474b984d3ed2ce5e",
			"x8d5a4fdd9a8776ca758237772d3e16e",
			"x6adec6d2fc8e0079931c44c3ac82ffc",
			"x08b2cb9380ee0af08fff278cf11bb65",
			"xa16f1fad1961370d951a223a80745d2",
			"x735d6717f2443fcbf74e76fbd65af30",
			"x925275a96430b8842db2f77byad12c0",
			"x2ceb165b68011aa88029b7350ae184e",
			"xb2a77d8bf41a11edc623ca0e6f0d750"
		};
	}

	#endregion

	// -----------------------------------------------------------------
}
