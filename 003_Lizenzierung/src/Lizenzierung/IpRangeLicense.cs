/*
 * Restricts a license to a collection of IP ranges. Evaluate, EvaluateWithContext and Execute pass
 * to the base class only when IsAddressAllowed accepts the context, and otherwise return
 * ConnectionState.None or ValidationOutcome.Denied. CompareAddresses supplies the ordering that
 * IpRange uses for its endpoints and Contains. The ranges persist as XML child elements with two
 * address attributes; reading clears the collection first and returns false on a missing or empty
 * attribute, keeping ranges already added.
 */
namespace Lizenzierung {
	//--
	//-- Licence limited to IP address ranges
	//--
	[System.Serializable]
	//--
	internal partial class IpRangeLicense : XmlPersistable {
		//-- data members
		//--
		internal IpRangeCollection Ranges;
		//--
		//-- Constructor
		//--
		public IpRangeLicense() {
			Ranges = new IpRangeCollection();
			// Subscribing here routes changes in the collection to OnRangesChanged.
			Ranges.Changed += new RangeChangedHandler(OnRangesChanged);
		}
		//--
		//-- IP address ranges
		//--
		public IpRangeCollection RangeCollection
		{
			get { return Ranges; }
		}
		//--
		//-- Formatted resource text
		//--
		public override string DisplayName {
			get { return ResourceFormatter.Format(global::Strings.Get(1657)); }
		}
		//--
		//-- Resource text
		//--
		public override string Description {
			get { return global::Strings.Get(1658); }
		}
		//--
		//-- Evaluate
		//--
		public override ConnectionState Evaluate(EvaluationContext context) {
			if (IsAddressAllowed(context, true)) {
				return base.Evaluate(context);
			}
			return ConnectionState.None;
		}
		//--
		//-- Compare IP addresses
		//--
		public static int CompareAddresses(System.Net.IPAddress first, System.Net.IPAddress second) {
			//--
			if (first == null && second == null) {
				return 0;
			}
			//--
			if (first == null) {
				// A null address sorts before any non-null one, and two nulls compare equal.
				return -1;
			}
			//--
			if (second == null) {
				return +1;
			}
			//--
			if (first.AddressFamily != second.AddressFamily) {
				// Mixed families compare by AddressFamily value, so any IPv4 address
				// (InterNetwork) sorts before any IPv6 address (InterNetworkV6).
				return ((System.Enum) first.AddressFamily).CompareTo(second.AddressFamily);
			}
			//--
			byte[] 
				firstBytes = first.GetAddressBytes(),
				secondBytes = second.GetAddressBytes();
			//--
			for (int index = 0; index < firstBytes.Length; index++) {
				//--
				int result = firstBytes[index].CompareTo(secondBytes[index]);
				//--
				if (result != 0) {
					return result;
				}
			}
			//--
			return 0;
		}
		//--
		//-- Evaluate with context
		//--
		public override ConnectionState EvaluateWithContext(EvaluationContext context) {
			if (IsAddressAllowed(context, true)) {
				return base.EvaluateWithContext(context);
			}
			return ConnectionState.None;
		}
		//--
		//-- Execute
		//--
		public override ValidationOutcome Execute(EvaluationContext context) {
			// Execute passes false as IsAddressAllowed's second argument, where both evaluation
			// paths pass true.
			if (IsAddressAllowed(context, false)) {
				return base.Execute(context);
			}
			return ValidationOutcome.Denied;
		}
		//--
		//-- Read from XML
		//--
		protected override bool ReadXmlContent(System.Xml.XmlReader reader) {
			//--
			Ranges.Clear();
			//--
			if (reader.IsEmptyElement) {
				//--
				reader.Read();
				//--
				return true;
			}
			//--
			reader.Read();
			//--
			while (!reader.EOF) {
				//--
				if (reader.IsStartElement()) {
					//--
					string name = reader.Name;
					//--
					if (name == global::Strings.Get(1654)) {
						//--
						string
							first = reader.GetAttribute(global::Strings.Get(1655)),
							last = reader.GetAttribute(global::Strings.Get(1656));
						//--
						if (first == null || first.Length == 0) {
							//--
							return false;
						}
						//--
						if (last == null || last.Length == 0) {
							//--
							return false;
						}
						//--
						Ranges.Add(new IpRange(System.Net.IPAddress.Parse(first), System.Net.IPAddress.Parse(last)));
						//--
						reader.Read();
					}
					else if (name == global::Strings.Get(598)) {
						//--
						if (ReadChild(reader)) {
							//--
							continue;
						}
						//--
						return false;
					}
					else {
						//--
						reader.Skip();
					}
				}
				else {
					//--
					reader.Read();
					//--
					break;
				}
			}
			//--
			return true;
		}
		//--
		//-- Write to XML
		//--
		protected override bool WriteXmlContent(System.Xml.XmlWriter writer, SigningKey signing) {
			//--
			foreach (IpRange range in Ranges) {
				//--
				if (range.First == null || range.Last == null) {
					//--
					return false;
				}
				//--
				writer.WriteStartElement(global::Strings.Get(1654));
				//--
				writer.WriteAttributeString(global::Strings.Get(1655), range.First.ToString());
				// These attribute names match the ones ReadXmlContent looks up, so written ranges
				// read back. A range with a null endpoint makes this return false, possibly after
				// earlier range elements were already written.
				writer.WriteAttributeString(global::Strings.Get(1656), range.Last.ToString());
				//--
				writer.WriteEndElement();
			}
			//--
			return true;
		}
	}
}
