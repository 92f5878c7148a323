using System;
using System.Drawing;
using System.Windows.Forms;

namespace Lizenzierung
{
    // The designer half of RegistrationForm (RegistrationForm.cs): the name and the licence key.
    // Its captions are hidden strings: they stay empty here.
    internal partial class RegistrationForm
    {
        private void InitializeComponent()
        {
            this.TextLabel = new StyledLabel();
            this.HintLabel = new StyledLabel();
            this.FirstInput = new TextInput();
            this.KeyField = new MaskedEdit();
            this.NoteLabel = new StyledLabel();
            this.ContentPanel.SuspendLayout();
            this.SuspendLayout();
            //
            // TextLabel
            //
            this.TextLabel.BackColor = Color.Transparent;
            this.TextLabel.Font = new Font(this.Font.FontFamily, 14F, FontStyle.Bold);
            this.TextLabel.SetBounds(16, 16, 460, 30);
            //
            // HintLabel
            //
            this.HintLabel.BackColor = Color.Transparent;
            this.HintLabel.AutoWrap = true;
            this.HintLabel.SetBounds(16, 56, 460, 40);
            //
            // FirstInput
            //
            this.FirstInput.SetBounds(16, 110, 300, 20);
            this.FirstInput.TabIndex = 0;
            //
            // KeyField
            //
            this.KeyField.SetBounds(16, 150, 300, 20);
            this.KeyField.TabIndex = 1;
            //
            // NoteLabel
            //
            this.NoteLabel.BackColor = Color.Transparent;
            this.NoteLabel.AutoWrap = true;
            this.NoteLabel.SetBounds(16, 190, 460, 60);
            //
            // ContentPanel
            //
            this.ContentPanel.Controls.Add(this.TextLabel);
            this.ContentPanel.Controls.Add(this.HintLabel);
            this.ContentPanel.Controls.Add(this.FirstInput);
            this.ContentPanel.Controls.Add(this.KeyField);
            this.ContentPanel.Controls.Add(this.NoteLabel);
            this.ContentPanel.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
