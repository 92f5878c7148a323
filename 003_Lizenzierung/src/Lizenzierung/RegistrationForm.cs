/*
 * RegistrationForm is a sidebar page that is built from the licence it shows and a registration
 * limit. The constructor rejects a null for either one, builds the designer controls, and only
 * then stores both values. Run creates a cancel button and a continue button and gives them to the
 * navigator as its cancel and accept buttons. Clicking them leads to Navigate and Proceed.
 * Activating the page always refreshes the view; a change of the safe-to-change state refreshes it
 * only when the new state is true. IpRangeCollection adds only a public parameterless constructor
 * to RangeCollectionBase.
 */
namespace Lizenzierung {
	//--
	//-- Registration page
	//--
	internal partial class RegistrationForm : SidebarPage {
		//--
		//-- Controls and data
		//--
		internal LicenseRecord LimitSource;
		internal System.Windows.Forms.Button AcceptButton;
		internal StyledLabel TextLabel;
		internal TextInput FirstInput;
		internal MaskedEdit KeyField;
		internal StyledLabel NoteLabel;
		internal StyledLabel HintLabel;
		internal LicenseInfo2 LicenseData;
		//--
		//-- Constructor
		//--
		public RegistrationForm(LicenseInfo2 license, LicenseRecord registrationLimit) : base(null) {
			//--
			ArgumentGuard.NotNull(license, global::Strings.Get(741));
			// Both checks run before InitializeComponent, so a null argument throws before any
			// control is created.
			ArgumentGuard.NotNull(registrationLimit, global::Strings.Get(1331));
			//--
			InitializeComponent();
			//--
			LimitSource = registrationLimit;
			//--
			LicenseData = license;
		}
		//--
		//-- Dispose
		//--
		protected override void Dispose(bool disposing) {
			//--
			base.Dispose(disposing);
		}
		//--
		//-- License
		//--
		public LicenseInfo2 License
		{
			get { return LicenseData; }
		}
		//--
		//-- Create dialog buttons
		//--
		protected internal override void Run() {
			//--
			System.Windows.Forms.Button cancelButton = CreateButton(global::Strings.Get(985), 30);
			cancelButton.Click += new System.EventHandler(this.OnCancelClick);
			//--
			NavigatorValue.CancelButton = cancelButton;
			//--
			AcceptButton = CreateButton(global::Strings.Get(1237), 30);
			// The accept button is kept in a field, unlike the cancel button, so the page can
			// reach it after Run.
			AcceptButton.Click += new System.EventHandler(this.OnContinueClick);
			//--
			NavigatorValue.AcceptButton = AcceptButton;
		}
		//--
		//-- Continue
		//--
		private void OnContinueClick(object sender, System.EventArgs e) {
			Proceed();
		}
		//--
		//-- Cancel
		//--
		private void OnCancelClick(object sender, System.EventArgs e) {
			// Cancel only passes LicenseState.Cancel to Navigate; this handler changes no field of
			// the page.
			Navigate(LicenseState.Cancel);
		}
		//--
		//-- Safe to change
		//--
		protected internal override void OnSafeToChange(bool safeToChange) {
			//--
			base.OnSafeToChange(safeToChange);
			//--
			SelectNextControl(FirstInput, true, true, true, true);
			//--
			if (safeToChange) {
				RefreshView();
			}
		}
		//--
		//-- Activate
		//--
		protected internal override void OnActivate() {
			//--
			base.OnActivate();
			//--
			RefreshView();
		}
	}
	//--
	//-- IP address range collection
	//--
	[System.Serializable]
	//--
	internal sealed partial class IpRangeCollection : RangeCollectionBase {
		//--
		//-- Constructor
		//--
		public IpRangeCollection() {
		}
	}
}
