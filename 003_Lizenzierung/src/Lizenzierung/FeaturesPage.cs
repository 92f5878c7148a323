/*
 * A sidebar page that stacks text items as image labels below its header in the content panel. Its
 * OK button navigates with the IDOK state and its apply button calls Confirm. AddItem keeps
 * NextTop as a running offset, so each call places its label under the one before.
 */
using System;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace Lizenzierung
{
    internal partial class FeaturesPage : SidebarPage
    {
        internal bool IsDirtyFlag;
        internal StyledLabel HeaderLabel;
        internal StyledLabel DescriptionLabel;
        internal StyledLabel FooterLabel;
        internal OffsetPictureBox IconBox;
        internal StyledLabel ItemLabel;
        internal int NextTop;

        #region destruction

        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);
        }

        /// <summary>
        /// Adds one label at the left edge, NextTop pixels below the header, then moves NextTop
        /// past it. For example, with NextTop at 0 and a label 15 pixels high, the label sits right
        /// under HeaderLabel and NextTop becomes 19, so the next item starts 4 pixels lower.
        /// </summary>
        private void AddItem(string textError)
        {
            StyledLabel labelControl = new StyledLabel();
            // The height of 0 is only a start value: AutoSize sets the real size once the text is
            // assigned. The width limit of ContentPanel.Width - 62 is the same one the overflow
            // check below uses.
            labelControl.SetBounds(16, HeaderLabel.Bottom + NextTop, ContentPanel.Width - 62, 0);
            labelControl.Image = ImageResources.Bitmap06;
            labelControl.BackColor = Color.Transparent;
            // The colour comes from GetColor, which is given white and a string-table key.
            labelControl.ForeColor = this.GetColor(Color.White, StringTable.Get(744));
            labelControl.AutoSize = true;
            labelControl.Text = textError;
            labelControl.TextAlign = ContentAlignment.TopLeft;
            ContentPanel.Controls.Add(labelControl);

            // resize label if necessary
            if (labelControl.Width > ContentPanel.Width - 62)
            {
                int checkHeight = labelControl.Height;
                labelControl.AutoSize = false;
                labelControl.Height = checkHeight * 2;
                labelControl.Width = ContentPanel.Width - 62;
            }
            // The 4 pixels add a gap between stacked items.
            NextTop += labelControl.Height + 4;
        }

        private void OnOkClick(object sender, EventArgs e)
        {
            this.Navigate(LicenseState.IDOK);
        }

        private void OnApplyClick(object sender, EventArgs e)
        {
            this.Confirm();
        }
        #endregion
    }
}
