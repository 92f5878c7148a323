using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Lizenzierung
{
    // The designer half of SupportPage. Its captions are hidden strings: they stay empty here.
    internal partial class SupportPage
    {
        private void InitializeComponent()
        {
            this.TitleLabel = new StyledLabel();
            this.SubtitleLabel = new StyledLabel();
            this.NameBox = new StyledLabel();
            this.EmailLabel = new StyledLabel();
            this.EmailBox = new StyledLabel();
            this.PhoneLabel = new StyledLabel();
            this.CountryLabel = new StyledLabel();
            this.CountryBox = new System.Windows.Forms.ComboBox();
            this.FocusedInput = new MaskedEdit();
            this.Editor = new TextInput();
            this.NoteLabel = new StyledLabel();
            this.CopyButton = new System.Windows.Forms.Button();
            this.OkButton = new System.Windows.Forms.Button();
            this.ContentPanel.SuspendLayout();
            this.SuspendLayout();
            //
            // TitleLabel
            //
            this.TitleLabel.BackColor = Color.Transparent;
            this.TitleLabel.Font = new Font(this.Font.FontFamily, 14F, FontStyle.Bold);
            this.TitleLabel.SetBounds(16, 16, 460, 30);
            this.TitleLabel.Style = new TextStyle();
            this.TitleLabel.Style.ShadowOffset = 2;
            //
            // SubtitleLabel
            //
            this.SubtitleLabel.BackColor = Color.Transparent;
            this.SubtitleLabel.SetBounds(16, 50, 460, 40);
            //
            // NameBox, EmailLabel, EmailBox, PhoneLabel
            //
            this.NameBox.BackColor = Color.Transparent;
            this.NameBox.Emphasized = true;
            this.NameBox.SetBounds(16, 96, 460, 20);
            this.EmailLabel.BackColor = Color.Transparent;
            this.EmailLabel.SetBounds(16, 120, 100, 20);
            this.EmailBox.BackColor = Color.Transparent;
            this.EmailBox.SetBounds(120, 120, 356, 20);
            this.PhoneLabel.BackColor = Color.Transparent;
            this.PhoneLabel.SetBounds(16, 144, 460, 20);
            //
            // CountryLabel, CountryBox
            //
            this.CountryLabel.BackColor = Color.Transparent;
            this.CountryLabel.SetBounds(16, 174, 100, 20);
            this.CountryBox.DropDownStyle = ComboBoxStyle.DropDownList;
            this.CountryBox.SetBounds(120, 171, 240, 21);
            this.CountryBox.TabIndex = 0;
            this.FillCountries();
            //
            // FocusedInput
            //
            this.FocusedInput.SetBounds(120, 202, 240, 20);
            this.FocusedInput.TabIndex = 1;
            //
            // Editor
            //
            this.Editor.Multiline = true;
            this.Editor.ScrollBars = ScrollBars.Vertical;
            this.Editor.SetBounds(16, 234, 460, 84);
            this.Editor.TabIndex = 2;
            //
            // NoteLabel
            //
            this.NoteLabel.BackColor = Color.Transparent;
            this.NoteLabel.AutoWrap = true;
            this.NoteLabel.SetBounds(16, 324, 460, 32);
            //
            // CopyButton, OkButton
            //
            this.CopyButton.FlatStyle = FlatStyle.System;
            this.CopyButton.SetBounds(16, 362, 95, 26);
            this.CopyButton.TabIndex = 3;
            this.CopyButton.Click += new EventHandler(this.OnCopyClick);
            this.OkButton.FlatStyle = FlatStyle.System;
            this.OkButton.SetBounds(117, 362, 95, 26);
            this.OkButton.TabIndex = 4;
            this.OkButton.Click += new EventHandler(this.OnCloseClick);
            //
            // ContentPanel
            //
            this.ContentPanel.Controls.Add(this.TitleLabel);
            this.ContentPanel.Controls.Add(this.SubtitleLabel);
            this.ContentPanel.Controls.Add(this.NameBox);
            this.ContentPanel.Controls.Add(this.EmailLabel);
            this.ContentPanel.Controls.Add(this.EmailBox);
            this.ContentPanel.Controls.Add(this.PhoneLabel);
            this.ContentPanel.Controls.Add(this.CountryLabel);
            this.ContentPanel.Controls.Add(this.CountryBox);
            this.ContentPanel.Controls.Add(this.FocusedInput);
            this.ContentPanel.Controls.Add(this.Editor);
            this.ContentPanel.Controls.Add(this.NoteLabel);
            this.ContentPanel.Controls.Add(this.CopyButton);
            this.ContentPanel.Controls.Add(this.OkButton);
            this.ContentPanel.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        /// <summary>
        /// lists the countries of the installed cultures and selects the current one
        /// </summary>
        private void FillCountries()
        {
            SortedDictionary<string, string> countries = new SortedDictionary<string, string>();
            foreach (CultureInfo culture in CultureInfo.GetCultures(CultureTypes.SpecificCultures))
            {
                try
                {
                    RegionInfo region = new RegionInfo(culture.Name);
                    countries[region.DisplayName] = region.Name;
                }
                catch (ArgumentException)
                {
                    // culture without a region
                }
            }
            string current = null;
            try
            {
                current = RegionInfo.CurrentRegion.DisplayName;
            }
            catch (ArgumentException)
            {
            }
            foreach (string country in countries.Keys)
            {
                this.CountryBox.Items.Add(country);
            }
            int index = current == null ? -1 : this.CountryBox.Items.IndexOf(current);
            this.CountryBox.SelectedIndex = index >= 0 ? index : (this.CountryBox.Items.Count > 0 ? 0 : -1);
        }

        /// <summary>
        /// creates the buttons of the page: send, details and cancel
        /// </summary>
        protected internal override void Run()
        {
            Button sendButton = CreateButton(string.Empty, -1);
            sendButton.Click += new EventHandler(this.OnSendClick);
            NavigatorValue.AcceptButton = sendButton;

            Button detailsButton = CreateButton(string.Empty, -1);
            detailsButton.Click += new EventHandler(this.OnDetailsClick);

            Button cancelButton = CreateButton(StringTable.Get(985), 30);
            cancelButton.Click += new EventHandler(this.OnCancelClick);
            NavigatorValue.CancelButton = cancelButton;
        }
    }
}
