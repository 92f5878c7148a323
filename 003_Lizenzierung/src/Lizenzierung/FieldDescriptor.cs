using System;
using System.ComponentModel;


namespace Lizenzierung
{
	#region fieldType

	[Serializable()]
	internal sealed class FieldDescriptor : RangeItemBase
	{
		#region CONTRUCTORS

		/// <summary>
		/// Initializes a new instance of this class.
		/// </summary>
		public FieldDescriptor()
		{
		}

		/// <summary>
		/// Initializes a new instance of this class using the given values.
		/// </summary>
		/// <param name="name">Name</param>
		/// <param name="displayName">Display name</param>
		/// <param name="fieldType">Field type</param>
		/// <param name="customType">Custom type</param>
		public FieldDescriptor(string name, string displayName, FieldKind fieldType, string customType)
		{
			//
			// Copy the values
			//

			_name           = name;
			_displayName    = displayName;
			_fieldType      = fieldType;
			_customTypeName = customType;
		}

		#endregion

		#region EVENTS

		/// <summary>
		/// Fires when the object is changed.
		/// </summary>
		public event RangeChangedHandler Changed;

		/// <summary>
		/// Fires the changed event.
		/// </summary>
		/// <param name="e">Event arguments</param>
		private void OnChanged(LicenseChangedEventArgs e)
		{
			// If there is a client connected to the event
			if (Changed != null) {
				// Fire the event
				Changed(this, e);
			}
		}

		#endregion

		#region PROPERTIES

		/// <summary>
		/// Gets or sets the field name.
		/// </summary>
		public string Name
		{
			get {
				return _name;
			}
			set {
				this.EnsureWritable();
				// Check if it changed
				if (_name != value) {
					_name = value;
					// Send a notification
					this.OnChanged(new LicenseChangedEventArgs("name", this));
				}
			}
		}

		/// <summary>
		/// Gets or sets the display name.
		/// </summary>
		public string DisplayName
		{
			get {
				return _displayName;
			}
			set {
				this.EnsureWritable();
				// Check if it changed
				if (_displayName != value) {
					_displayName = value;
					// Send a notification
					this.OnChanged(new LicenseChangedEventArgs("displayName", this));
				}
			}
		}

		/// <summary>
		/// Gets or sets the field type.
		/// </summary>
		public FieldKind FieldType
		{
			get {
				return _fieldType;
			}
			set {
				this.EnsureWritable();
				// Check if it changed
				if (_fieldType != value) {
					_fieldType = value;
					// Send a notification
					this.OnChanged(new LicenseChangedEventArgs("fieldType", this));
				}
			}
		}

		/// <summary>
		/// Gets or sets the custom type name.
		/// </summary>
		public string CustomTypeName
		{
			get {
				return _customTypeName;
			}
			set {
				this.EnsureWritable();
				// Check if it changed
				if (_customTypeName != value) {
					_customTypeName = value;
					// Send a notification
					this.OnChanged(new LicenseChangedEventArgs("customTypeName", this));
				}
			}
		}

		#endregion

		#region METHODS

		/// <summary>
		/// Gets the internal name of the object as a string.
		/// </summary>
		/// <returns></returns>
		public override string ToString()
		{
			if (_displayName != null) {
				return string.Format("{0} ({1})", _displayName, _name);
			} else if (_name != null) {
				return _name;
			} else {
				return base.ToString ();
			}
		}

		/// <summary>
		/// Prevents this object from being modified and makes it thread
		/// safe for reading.
		/// </summary>
		void RangeItemBase.MakeReadOnly()
		{
			_isReadOnly = true;
		}

		/// <summary>
		/// Throws a LicenseException if this object is read only.
		/// </summary>
		private void EnsureWritable()
		{
			if (_isReadOnly) {
				throw new LicenseException("The object is read only.");
			}
		}

		#endregion

		#region MEMBERS

		/// <summary>
		/// Transient field to determine if the object is in use.
		/// </summary>
		private bool _isReadOnly;

		// Member variables
		private string _name;
		private string _displayName;
		private FieldKind _fieldType;
		private string _customTypeName;

		#endregion
	}

	#endregion
}
