using System;
using System.Xml;


namespace Lizenzierung
{
	/// <summary>
	/// Contains license data.
	/// </summary>
	internal class LicenseRecord : LicenseBase, ILicenseNode, IActivatable
	{
		#region CONSTANTS

		// Section names
		public class DocumentKinds
		{
			internal const string DefaultKind       = "DEFAULT";
			internal const string EulaKind          = "EULA";
			internal const string PrivacyPolicyKind = "PRIVACYPOLICY";
			internal const string UpgradeKind       = "UPGRADE";
		}

		#endregion

		#region INITIALIZATION

		/// <summary>
		/// Initializes a new instance of this class.
		/// </summary>
		public LicenseRecord()
		{
			//
			// Create the sub-objects
			//

			CodesStore         = new CodeList();
			ExpiryDateValue    = DateTime.MinValue;
			IsEnabledValue     = true;
			FeaturesStore      = new LicenseCollection();
			FeaturesStore.Changed += new RangeChangedHandler(this.OnFeaturesChanged);
			SubscriptionsStore = new StringList();
			SubscriptionsStore.Changed += new RangeChangedHandler(this.OnSubscriptionsChanged);
			CodesStore.Changed += new RangeChangedHandler(this.OnCodesChanged);
		}

		#endregion

		#region EVENT HANDLERS

		/// <summary>
		/// Forwards change events of the subscriptions.
		/// </summary>
		/// <param name="sender">Event sender</param>
		/// <param name="e">Event arguments</param>
		private void OnSubscriptionsChanged(object sender, LicenseChangedEventArgs e)
		{
			this.ForwardChange(sender, "operatingSystems", e);
		}

		/// <summary>
		/// Forwards change events of the features.
		/// </summary>
		/// <param name="sender">Event sender</param>
		/// <param name="e">Event arguments</param>
		private void OnFeaturesChanged(object sender, LicenseChangedEventArgs e)
		{
			this.ForwardChange(sender, "requestedValues", e);
		}

		#endregion

		#region PROPERTIES

		/// <summary>
		/// Gets or sets a value that determines if this license is
		/// licensed.
		/// </summary>
		public bool IsLicensed
		{
			get {
				return IsLicensedValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (IsLicensedValue != value) {
					// Copy the value
					IsLicensedValue = value;
					// Send a notification
					RaiseNamedChanged("isLicensed");
				}
			}
		}

		/// <summary>
		/// Gets or sets the quantity.
		/// </summary>
		public int Quantity
		{
			get {
				return QuantityValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a negative value
				ArgumentGuard.CheckMinimum (value, 0, "allowedLicenses");
				// Check for a modification
				if (QuantityValue != value) {
					// Copy the value
					QuantityValue = value;
					// Send a notification
					RaiseNamedChanged("allowedLicenses");
				}
			}
		}

		/// <summary>
		/// Gets the requested fields.
		/// </summary>
		public LicenseCollection Features
		{
			get {
				return FeaturesStore;
			}
		}

		/// <summary>
		/// Gets or sets the key.
		/// </summary>
		public string Key
		{
			get {
				return KeyValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (KeyValue != value) {
					// Copy the value
					global::ArgumentGuard.CheckText (value, true);
					KeyValue = value;
					// Send a notification
					RaiseNamedChanged("agreeButtonMessage");
				}
			}
		}

		/// <summary>
		/// Gets or sets the owner.
		/// </summary>
		public string Owner
		{
			get {
				return OwnerValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (OwnerValue != value) {
					// Copy the value
					global::ArgumentGuard.CheckText(value, true);
					OwnerValue = value;
					// Send a notification
					RaiseNamedChanged("disagreeButtonMessage");
				}
			}
		}

		/// <summary>
		/// Gets or sets the name.
		/// </summary>
		public string Name
		{
			get {
				return NameValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (NameValue != value) {
					// Copy the value
					global::ArgumentGuard.CheckText(value, true);
					NameValue = value;
					// Send a notification
					RaiseNamedChanged("eulaMessage");
				}
			}
		}

		/// <summary>
		/// Forwards change events of the codes.
		/// </summary>
		/// <param name="sender">Event sender</param>
		/// <param name="e">Event arguments</param>
		private void OnCodesChanged(object sender, LicenseChangedEventArgs e)
		{
			this.ForwardChange(sender, "fields", e);
		}

		/// <summary>
		/// Gets the codes.
		/// </summary>
		public CodeList Codes
		{
			get {
				return CodesStore;
			}
		}

		/// <summary>
		/// Gets or sets a value specifying if this license is activated.
		/// </summary>
		public bool IsActivated
		{
			get {
				return IsActivatedValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (IsActivatedValue != value) {
					// Copy the value
					IsActivatedValue = value;
					// Send a notification
					RaiseNamedChanged("hidden");
				}
			}
		}

		/// <summary>
		/// Gets or sets the number of seats.
		/// </summary>
		public int Seats
		{
			get {
				return SeatsValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (SeatsValue != value) {
					// Copy the value
					SeatsValue = value;
					// Send a notification
					RaiseNamedChanged("maxActivations");
				}
			}
		}

		/// <summary>
		/// Gets or sets the note.
		/// </summary>
		public string Note
		{
			get {
				return NoteValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (NoteValue != value) {
					// Copy the value
					global::ArgumentGuard.CheckText(value, true);
					NoteValue = value;
					// Send a notification
					RaiseNamedChanged("productVersion");
				}
			}
		}

		/// <summary>
		/// Gets the subscriptions.
		/// </summary>
		public StringList Subscriptions
		{
			get {
				return SubscriptionsStore;
			}
		}

		/// <summary>
		/// Gets or sets the source.
		/// </summary>
		public string Source
		{
			get {
				return SourceValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (SourceValue != value) {
					// Copy the value
					SourceValue = value;
					// Send a notification
					RaiseNamedChanged("provider");
				}
			}
		}

		/// <summary>
		/// Gets or sets a value that determines if this license is
		/// expired.
		/// </summary>
		public bool IsExpired
		{
			get {
				return IsExpiredValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (IsExpiredValue != value) {
					// Copy the value
					IsExpiredValue = value;
					// Send a notification
					RaiseNamedChanged("simulated");
				}
			}
		}

		/// <summary>
		/// Gets or sets the expiry date.
		/// </summary>
		public DateTime ExpiryDate
		{
			get {
				return ExpiryDateValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (ExpiryDateValue != value) {
					// Copy the value
					ExpiryDateValue = value;
					// Send a notification
					RaiseNamedChanged("timestamp");
				}
			}
		}

		/// <summary>
		/// Gets or sets a value that determines if this license is
		/// perpetual.
		/// </summary>
		public bool IsPerpetual
		{
			get {
				return IsPerpetualValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (IsPerpetualValue != value) {
					// Copy the value
					IsPerpetualValue = value;
					// Send a notification
					RaiseNamedChanged("trial");
				}
			}
		}

		/// <summary>
		/// Gets the title of this license.
		/// </summary>
		public override string DisplayName
		{
			get {
				return ResourceFormatter.Format("License", new object[0]);
			}
		}

		/// <summary>
		/// Gets the constant description of this object.
		/// </summary>
		public override string Description
		{
			get {
				return "LicenseResource";
			}
		}

		/// <summary>
		/// Gets or sets a value specifying if this license is enabled.
		/// </summary>
		public bool IsEnabled
		{
			get {
				return IsEnabledValue;
			}
			set {
				// Make sure that we allow modification
				ValidateContext();
				// Check for a modification
				if (IsEnabledValue != value) {
					// Copy the value
					IsEnabledValue = value;
					// Send a notification
					RaiseNamedChanged("preloaded");
				}
			}
		}

		#endregion

		#region METHODS

		/// <summary>
		/// Flags this object and its collections as read-only.
		/// </summary>
		protected internal override void MakeReadOnly()
		{
			base.MakeReadOnly();

			// Flag collections
			FeaturesStore.MakeReadOnly();
			SubscriptionsStore.MakeReadOnly();
		}

		/// <summary>
		/// Evaluates the access granted by this license.
		/// </summary>
		/// <param name="context">Associated context</param>
		public override ValidationOutcome Execute(EvaluationContext context)
		{
			// Check if the license is not expired and enabled
			if (!IsExpiredValue && IsEnabledValue) {
				return ValidationOutcome.Valid;
			}

			// Continue with the default behavior
			return base.Execute(context);
		}

		/// <summary>
		/// Reads this license from XML.
		/// </summary>
		/// <param name="reader">XML reader stream</param>
		/// <remarks>
		/// Derived messages should call the base class first.
		/// </remarks>
		protected override bool ReadXmlContent(XmlReader reader)
		{
			//
			// Get any attributes
			//

			CodesStore.Clear();
			IsActivatedValue = (reader.GetAttribute ("hidden") == "true");
			string value = reader.GetAttribute ("maxActivations");
			if (value != null) {
				SeatsValue = SystemHelper.ParseIntText (value);
			} else {
				SeatsValue = 0;
			}
			FeaturesStore.Clear();
			SubscriptionsStore.Clear();
			IsLicensedValue  = (reader.GetAttribute ("isLicensed") == "true");
			IsEnabledValue   = (reader.GetAttribute ("preloaded") != "false");
			IsExpiredValue   = (reader.GetAttribute ("simulated") == "true");
			SourceValue      = reader.GetAttribute ("provider");
			IsPerpetualValue = (reader.GetAttribute ("trial") == "true");
			value = reader.GetAttribute ("allowedLicenses");
			if (value != null) {
				QuantityValue = SystemHelper.ParseIntText (value);
			} else {
				QuantityValue = 0;
			}
			value = reader.GetAttribute ("timestamp");
			if (value != null) {
				ExpiryDateValue = SystemHelper.ParseTimestamp (value);
			} else {
				ExpiryDateValue = DateTime.MinValue;
			}

			// Get any encoded attributes
			NameValue  = SystemHelper.HtmlDecode (reader.GetAttribute ("eulaMessage"));
			KeyValue   = SystemHelper.HtmlDecode (reader.GetAttribute ("agreeButtonMessage"));
			OwnerValue = SystemHelper.HtmlDecode (reader.GetAttribute ("disagreeButtonMessage"));
			NoteValue  = SystemHelper.HtmlDecode (reader.GetAttribute ("productVersion"));

			// Call the base class to get the value
			if (!base.ReadXmlContent(reader)) {
				return false;
			}

			// Check if the element is empty or not
			if (reader.IsEmptyElement) {
				// Bypass the element
				reader.Read ();
				return true;
			}

			// Advance into the element
			reader.Read ();

			//
			// Read the elements
			//

			while (!reader.EOF) {
				// Check for the start of an element
				if (reader.IsStartElement ()) {
					switch (reader.Name) {
						// Handle fields
						case "field":
						{
							// Parse the data
							string name = reader.GetAttribute ("name");

							// Make sure we have a name
							if (name == null) {
								return false;
							}

							// Add the data
							CodesStore.Add (SystemHelper.HtmlDecode (name));
							reader.Read ();
						}

						continue;

						// Handle requested values
						case "requestedValue":
						{
							// Parse the data
							string name        = reader.GetAttribute ("name");

							// Make sure we have a name
							if (name == null) {
								return false;
							}

							string displayName =
							   reader.GetAttribute ("displayName");
							string type = reader.GetAttribute ("fieldType");

							// Make sure we have a type
							if (type == null) {
								return false;
							}

							string customType =
							   reader.GetAttribute ("customTypeName");

							// Add the data
							FeaturesStore.Add (new FieldDescriptor (name, displayName,
							   (FieldKind) SystemHelper.ParseIntText (type), customType));
							reader.Read();
						}

						continue;

						// Handle OS versions
						case "operatingSystem":
						{
							// Parse the collection
							SubscriptionsStore.ReadItems(reader, null, "operatingSystem",
							   "name", false);
						}

						continue;

						// Handle packages
						case "packageFamilies":
						{
							// Parse any packages
							if (this.ReadPackageFamilies(reader)) {
								continue;
							}
						}

						// Failure
						return false;
					}

					// Skip the element
					reader.Skip();
				}
				else {
					// Consume the end element
					reader.Read();

					// Break
					break;
				}
			}

			// Complete
			return true;
		}

		/// <summary>
		/// Activates this license.
		/// </summary>
		/// <param name="context">Associated context</param>
		/// <returns>True for success</returns>
		public virtual bool Activate(EvaluationContext context)
		{
			// Check if the license is already licensed
			if (IsLicensedValue) {
				// Failure
				return false;
			}

			// Mark the license as expired
			IsExpiredValue = true;
			RaiseNamedChanged("simulated");

			// Complete
			return true;
		}

		/// <summary>
		/// Begins a request for this license.
		/// </summary>
		/// <param name="context">Evaluation context</param>
		/// <param name="simulate">True if a fake license is acceptable</param>
		/// <param name="messages">Messages</param>
		/// <returns>Connection state</returns>
		public ConnectionState BeginRequest(EvaluationContext context, bool simulate, MessageList messages)
		{
			return this.ProcessRequest(context, simulate, new object[] { messages });
		}

		/// <summary>
		/// Begins a request for this license on a separate thread.
		/// </summary>
		/// <param name="context">Evaluation context</param>
		/// <param name="simulate">True if a fake license is acceptable</param>
		/// <param name="messages">Messages</param>
		/// <param name="callback">Non-blocking callback handler</param>
		/// <returns>Request handle</returns>
		public ValidationThread BeginRequestWithCallback (EvaluationContext context, bool simulate, MessageList messages, EventHandler callback)
		{
			return new ValidationThread(new RequestHandler(this.ProcessRequest), context, simulate, new object[] { messages }, callback);
		}

		#endregion

		#region MEMBERS

		/// <summary>
		/// Codes.
		/// </summary>
		internal readonly CodeList CodesStore;

		/// <summary>
		/// True if the license is licensed.
		/// </summary>
		internal bool IsLicensedValue;

		/// <summary>
		/// Quantity.
		/// </summary>
		internal int QuantityValue;

		/// <summary>
		/// Collection of fields requested.
		/// </summary>
		internal readonly LicenseCollection FeaturesStore;

		/// <summary>
		/// Activation flag.
		/// </summary>
		internal bool IsActivatedValue;

		/// <summary>
		/// Number of seats.
		/// </summary>
		internal int SeatsValue;

		/// <summary>
		/// Note.
		/// </summary>
		internal string NoteValue;

		/// <summary>
		/// OS version constraints.
		/// </summary>
		internal readonly StringList SubscriptionsStore;

		/// <summary>
		/// Source name.
		/// </summary>
		internal string SourceValue;

		/// <summary>
		/// Set if the license is expired.
		/// </summary>
		internal bool IsExpiredValue;

		/// <summary>
		/// Expiry date.
		/// </summary>
		internal DateTime ExpiryDateValue;

		/// <summary>
		/// True if the license is perpetual.
		/// </summary>
		internal bool IsPerpetualValue;

		/// <summary>
		/// Enabled flag.
		/// </summary>
		internal bool IsEnabledValue;

		#endregion

		#region USER INTERFACE

		/// <summary>
		/// Owner.
		/// </summary>
		internal string OwnerValue;

		/// <summary>
		/// Name.
		/// </summary>
		internal string NameValue;

		/// <summary>
		/// Key.
		/// </summary>
		internal string KeyValue;

		#endregion
	}
}
