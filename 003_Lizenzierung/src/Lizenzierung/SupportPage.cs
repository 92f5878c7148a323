/*
 * A sidebar page that collects a name, an email address and a country. The cancel and close
 * buttons both abort, send calls Submit, and details opens another page by a string-table type
 * name. Copy fills a text template with the entered values, hands it on as text, and confirms with
 * a message box. OnSafeToChange and OnActivate both refresh the controls through UpdateControls.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace Lizenzierung
{
    internal partial class SupportPage : SidebarPage
    {
        internal StyledLabel TitleLabel;

        internal StyledLabel SubtitleLabel;

        internal TextInput Editor;

        internal MaskedEdit FocusedInput;

        internal StyledLabel NameBox;

        internal StyledLabel EmailLabel;

        internal StyledLabel CountryLabel;

        internal StyledLabel PhoneLabel;

        internal StyledLabel EmailBox;

        internal StyledLabel NoteLabel;

        internal System.Windows.Forms.Button OkButton;

        internal System.Windows.Forms.Button CopyButton;

        internal System.Windows.Forms.ComboBox CountryBox;

        public SupportPage(LicenseDocument limit) : base(limit)
        {
            this.InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);
        }

        /// <summary>
        /// Same as OnCloseClick: both navigate with IDABORT.
        /// </summary>
        private void OnCancelClick(object sender, EventArgs e)
        {
            Navigate(LicenseState.IDABORT);
        }

        private void OnCloseClick(object sender, EventArgs e)
        {
            Navigate(LicenseState.IDABORT);
        }

        private void OnSendClick(object sender, EventArgs e)
        {
            Submit();
        }

        private void OnDetailsClick(object sender, EventArgs e)
        {
            // Opens the details page with no parameters.
            this.Show(StringTable.Get(964), null);
        }

        /// <summary>
        /// The template is filled against LicenseDocument.FieldNames with name, email and country
        /// in that order, and passed as Text format to ArgumentGuard.SetData.
        /// CountryBox.SelectedItem must not be null here, or ToString throws
        /// NullReferenceException.
        /// </summary>
        private void OnCopyClick(object sender, EventArgs e)
        {
            // build clipboard content
            ArgumentGuard.SetData(System.Windows.Forms.DataFormats.Text, TemplateFormatter.Fill(StringTable.Get(965), LicenseDocument.FieldNames, new string[] { NameBox.Text, EmailBox.Text, CountryBox.SelectedItem.ToString() }));

            // show message
            this.ShowMessage(StringTable.Get(966), StringTable.Get(967), MessageBoxButtons.OK, MessageBoxIcon.Information);
        }

        #region wizard events

        protected internal override void OnSafeToChange(bool safeToChange)
        {
            // Focus is given to FocusedInput after the base hook runs, and UpdateControls comes
            // last so that it sees the focused state.
            base.OnSafeToChange(safeToChange);
            // default program focus
            FocusedInput.Focus();
            FocusedInput.Select();

            UpdateControls();
        }

        /// <summary>
        /// Runs the base hook first, then refreshes the controls each time the page becomes active.
        /// </summary>
        protected internal override void OnActivate()
        {
            base.OnActivate();
            UpdateControls();
        }

        #endregion
    }
}
