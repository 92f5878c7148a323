/*
 * Builds a fixed-size modal message form by hand: an optional system icon at the top left, a text
 * label, and a bar of buttons docked to the bottom. The constructor turns the MessageBoxButtons
 * value into DialogResult values through ResultsOf, then creates one button per result and sets
 * AcceptButton and CancelButton as it adds them. IconOf supplies the image, and whether it is null
 * decides where the label goes. CreateExceptionDialog chooses the text, and setting IsEmbedded
 * also hides the form from the task bar.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Lizenzierung
{
    /// <summary>
    /// Message box of the licence pages: an icon, the text and the buttons of MessageBoxButtons.
    /// Embedded, it is shown over its navigator without a task bar entry.
    /// </summary>
    internal class MessageDialog : Form
    {
        internal readonly StyledLabel TextLabel;
        internal readonly PictureBox IconBox;
        internal readonly FlowLayoutPanel ButtonBar;
        internal bool IsEmbeddedValue;

        public MessageDialog(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton, DialogOptions options)
        {
            this.Text = caption ?? "";
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MinimizeBox = false;
            this.MaximizeBox = false;
            this.StartPosition = FormStartPosition.CenterParent;
            this.ClientSize = new Size(400, 140);

            IconBox = new PictureBox();
            IconBox.SetBounds(12, 12, 32, 32);
            IconBox.Image = IconOf(icon);
            TextLabel = new StyledLabel();
            // Without an icon the label starts at 12 and is 376 wide. With one it starts at 56,
            // past the 32-wide icon at 12, and is 332 wide. Either way it ends at 388 of the 400
            // client width.
            TextLabel.SetBounds(IconBox.Image == null ? 12 : 56, 12, IconBox.Image == null ? 376 : 332, 80);
            TextLabel.Text = text;
            ButtonBar = new FlowLayoutPanel();
            ButtonBar.FlowDirection = FlowDirection.RightToLeft;
            ButtonBar.Dock = DockStyle.Bottom;
            ButtonBar.Height = 40;
            ButtonBar.Padding = new Padding(6);

            DialogResult[] results = ResultsOf(buttons);
            // The bar flows right to left, so adding the results from last to first shows them
            // left to right in listed order. For example, YesNoCancel shows Yes, No, Cancel, with
            // Cancel at the right edge.
            for (int i = results.Length - 1; i >= 0; i--)
            {
                Button button = new Button();
                // The caption is the enum name, such as "OK" or "Retry".
                button.Text = results[i].ToString();
                button.DialogResult = results[i];
                button.FlatStyle = FlatStyle.System;
                ButtonBar.Controls.Add(button);
                // Button1, Button2 and Button3 are 0, 0x100 and 0x200, so the division gives index
                // 0, 1 or 2. Button3 with only two buttons matches none, and no AcceptButton is
                // set.
                if (i == (int)defaultButton / 0x100)
                {
                    this.AcceptButton = button;
                }
                // Escape picks Cancel where the set has one; a single OK button also closes on
                // Escape.
                if (results[i] == DialogResult.Cancel || results.Length == 1)
                {
                    this.CancelButton = button;
                }
            }
            this.Controls.Add(TextLabel);
            this.Controls.Add(IconBox);
            this.Controls.Add(ButtonBar);
        }

        /// <summary>
        /// the dialog for an exception; without one it shows the default message
        /// </summary>
        public static MessageDialog CreateExceptionDialog(IWin32Window owner, string defaultMessage, Exception ex, string messageId, DialogOptions options, MessageBoxButtons buttons)
        {
            // The exception message wins, then the formatted resource for messageId, then
            // defaultMessage. The null caption becomes an empty title in the constructor.
            string text = ex != null ? ex.Message : (messageId != null ? ResourceFormatter.Format(messageId) : defaultMessage);
            return new MessageDialog(text, null, buttons, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, options);
        }

        public bool IsEmbedded
        {
            get
            {
                return IsEmbeddedValue;
            }
            set
            {
                IsEmbeddedValue = value;
                // An embedded dialog has no task bar entry; setting false brings it back.
                this.ShowInTaskbar = !value;
            }
        }

        internal static DialogResult[] ResultsOf(MessageBoxButtons buttons)
        {
            switch (buttons)
            {
                case MessageBoxButtons.OKCancel: return new DialogResult[] { DialogResult.OK, DialogResult.Cancel };
                case MessageBoxButtons.AbortRetryIgnore: return new DialogResult[] { DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore };
                case MessageBoxButtons.YesNoCancel: return new DialogResult[] { DialogResult.Yes, DialogResult.No, DialogResult.Cancel };
                case MessageBoxButtons.YesNo: return new DialogResult[] { DialogResult.Yes, DialogResult.No };
                case MessageBoxButtons.RetryCancel: return new DialogResult[] { DialogResult.Retry, DialogResult.Cancel };
                // OK and any other value give a single OK button.
                default: return new DialogResult[] { DialogResult.OK };
            }
        }

        internal static Image IconOf(MessageBoxIcon icon)
        {
            switch (icon)
            {
                case MessageBoxIcon.Error: return SystemIcons.Error.ToBitmap();
                case MessageBoxIcon.Warning: return SystemIcons.Warning.ToBitmap();
                case MessageBoxIcon.Information: return SystemIcons.Information.ToBitmap();
                case MessageBoxIcon.Question: return SystemIcons.Question.ToBitmap();
                // None, or any other value, gives null, which widens the label to the full width.
                default: return null;
            }
        }
    }
}
