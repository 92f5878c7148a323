/*
 * Holds one serializable IP address range whose endpoints are both inclusive, ordered by
 * IpRangeLicense.CompareAddresses. The two-argument constructor checks both endpoints and swaps
 * them if they arrive in reverse, so First is not above Last after construction. Both setters
 * refuse changes once RangeItemBase.MakeReadOnly has set the read-only flag. They also reject
 * IPAddress.None and IPv6None, and raise Changed after storing a new value.
 */
namespace Lizenzierung {
	//--
	//-- IP address range
	//--
	[System.Serializable]
	//--
	internal sealed class IpRange : RangeItemBase {
		//--
		//-- Data members
		//--
		internal IpRangeCollection _collection;
		//--
		bool
			_isReadOnly;
		//--
		System.Net.IPAddress
			_first,
			_last;
		//--
		//-- Constructor
		//--
		public IpRange() {
		}
		//--
		//-- Constructor
		//--
		public IpRange(System.Net.IPAddress first, System.Net.IPAddress last) {
			//--
			ArgumentGuard.NotNull(first, global::Strings.Get(1655));
			// Both endpoints must be non-null and share an address family, because
			// CompareAddresses orders mixed families by enum value, not by bytes.
			ArgumentGuard.NotNull(last, global::Strings.Get(1656));
			//--
			if (first.AddressFamily != last.AddressFamily) {
				//--
				throw new LicenseException(global::Strings.Get(1659));
			}
			//--
			if (first == System.Net.IPAddress.None || first == System.Net.IPAddress.IPv6None ||
				last == System.Net.IPAddress.None || last == System.Net.IPAddress.IPv6None) {
				//--
				throw new LicenseException(global::Strings.Get(1660));
			}
			//--
			if (IpRangeLicense.CompareAddresses(first, last) > 0) {
				//--
				_first = last;
				_last = first;
			}
			else {
				//--
				_first = first;
				_last = last;
			}
		}
		//--
		//-- Changed
		//--
		public event RangeChangedHandler Changed;
		//--
		//-- On changed
		//--
		private void OnChanged(LicenseChangedEventArgs e) {
			//--
			if (Changed != null) {
				// Handlers get this range as sender; with no subscribers nothing is raised.
				Changed(this, e);
			}
		}
		//--
		//-- First address
		//--
		public System.Net.IPAddress First
		{
			get { return _first; }
			// Besides the item's own lock, a change to First is also refused while the owning
			// collection reports IsReadOnly.
			set {
				//--
				EnsureWritable();
				//--
				if (_collection != null && _collection.IsReadOnly) {
					//--
					throw new LicenseException(global::Strings.Get(614));
				}
				//--
				if (value == System.Net.IPAddress.None || value == System.Net.IPAddress.IPv6None) {
					//--
					throw new LicenseException(global::Strings.Get(1660));
				}
				//--
				if (_first != value) {
					//--
					_first = value;
					//--
					OnChanged(new LicenseChangedEventArgs(global::Strings.Get(1662), this));
				}
			}
		}
		//--
		//-- Last address
		//--
		public System.Net.IPAddress Last
		{
			get { return _last; }
			// Throws after MakeReadOnly or for a None address; otherwise it stores the value and
			// raises Changed with its own key.
			set {
				//--
				EnsureWritable();
				//--
				if (value == System.Net.IPAddress.None || value == System.Net.IPAddress.IPv6None) {
					//--
					throw new LicenseException(global::Strings.Get(1660));
				}
				//--
				if (_last != value) {
					//--
					_last = value;
					//--
					OnChanged(new LicenseChangedEventArgs(global::Strings.Get(1663), this));
				}
			}
		}
		//--
		//-- In range
		//--
		public bool Contains(System.Net.IPAddress address) {
			//--
			if (IpRangeLicense.CompareAddresses(address, _first) >= 0 && IpRangeLicense.CompareAddresses(address, _last) <= 0) {
				//--
				return true;
			}
			//--
			return false;
		}
		//--
		//-- Return text
		//--
		public override string ToString() {
			//--
			if (_first != null && _last != null) {
				//--
				return _first.ToString() + global::Strings.Get(98) + _last.ToString();
			}
			//--
			return base.ToString();
		}
		//--
		//-- Lock
		//--
		void RangeItemBase.MakeReadOnly() {
			//--
			_isReadOnly = true;
		}
		//--
		//-- Guard
		//--
		private void EnsureWritable() {
			//--
			if (_isReadOnly) {
				//--
				throw new LicenseException(global::Strings.Get(413), global::Strings.Get(1661));
			}
		}
	}
}
