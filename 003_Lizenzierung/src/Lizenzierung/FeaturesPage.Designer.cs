using System;
using System.Drawing;
using System.Windows.Forms;

namespace Lizenzierung
{
    // The constructor and designer half of FeaturesPage: it lists the features of a licensed product.
    // Its captions are hidden strings: they stay empty here.
    internal partial class FeaturesPage
    {
        public FeaturesPage(LicensedProduct limit) : base(limit)
        {
            this.InitializeComponent();
            foreach (string feature in limit.Features)
            {
                this.AddItem(feature);
            }
        }

        private void InitializeComponent()
        {
            this.HeaderLabel = new StyledLabel();
            this.DescriptionLabel = new StyledLabel();
            this.FooterLabel = new StyledLabel();
            this.ItemLabel = new StyledLabel();
            this.IconBox = new OffsetPictureBox();
            this.ContentPanel.SuspendLayout();
            this.SuspendLayout();
            //
            // IconBox
            //
            this.IconBox.BackColor = Color.Transparent;
            this.IconBox.SetBounds(430, 16, 48, 48);
            this.IconBox.SizeMode = PictureBoxSizeMode.CenterImage;
            this.IconBox.TabStop = false;
            //
            // DescriptionLabel
            //
            this.DescriptionLabel.BackColor = Color.Transparent;
            this.DescriptionLabel.Font = new Font(this.Font.FontFamily, 14F, FontStyle.Bold);
            this.DescriptionLabel.SetBounds(16, 16, 400, 30);
            //
            // HeaderLabel
            //
            this.HeaderLabel.BackColor = Color.Transparent;
            this.HeaderLabel.AutoWrap = true;
            this.HeaderLabel.SetBounds(16, 56, 460, 40);
            //
            // ItemLabel
            //
            this.ItemLabel.BackColor = Color.Transparent;
            this.ItemLabel.Emphasized = true;
            this.ItemLabel.SetBounds(16, 100, 460, 20);
            this.NextTop = 28;
            //
            // FooterLabel
            //
            this.FooterLabel.Anchor = AnchorStyles.Bottom | AnchorStyles.Left;
            this.FooterLabel.BackColor = Color.Transparent;
            this.FooterLabel.AutoWrap = true;
            this.FooterLabel.SetBounds(16, 350, 460, 40);
            //
            // ContentPanel
            //
            this.ContentPanel.Controls.Add(this.IconBox);
            this.ContentPanel.Controls.Add(this.DescriptionLabel);
            this.ContentPanel.Controls.Add(this.HeaderLabel);
            this.ContentPanel.Controls.Add(this.ItemLabel);
            this.ContentPanel.Controls.Add(this.FooterLabel);
            this.ContentPanel.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        /// <summary>
        /// creates the buttons of the page: OK and apply
        /// </summary>
        protected internal override void Run()
        {
            Button okButton = CreateButton(string.Empty, -1);
            okButton.Click += new EventHandler(this.OnOkClick);
            NavigatorValue.AcceptButton = okButton;

            Button applyButton = CreateButton(string.Empty, -1);
            applyButton.Click += new EventHandler(this.OnApplyClick);
        }
    }
}
