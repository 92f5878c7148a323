namespace Lizenzierung {
    using System;
    using System.Drawing;
    using System.Drawing.Drawing2D;
    using System.Windows.Forms;

    // The drawing part of MaskedEdit: the background of the field with the prompt or the mask placeholders.
    internal partial class MaskedEdit {
        /// <summary>
        /// Paints the background bitmap of the field and shows it.
        /// </summary>
        protected override void OnPaint(PaintEventArgs e) {
            if (this._back == null) {
                this._back = new Bitmap(Math.Max(1, this.Width), Math.Max(1, this.Height));
            }
            using (Graphics graphics = Graphics.FromImage(this._back)) {
                this.PaintBackground(graphics);
            }
            e.Graphics.DrawImageUnscaled(this._back, 0, 0);
            base.OnPaint(e);
        }

        /// <summary>
        /// The back colour (faded to BackFadeColor), then the prompt while the field is empty and has no focus,
        /// else the placeholders of the mask behind the text, unless the mask is hidden on leave.
        /// </summary>
        internal void PaintBackground(Graphics graphics) {
            Rectangle area = new Rectangle(0, 0, Math.Max(1, this.Width), Math.Max(1, this.Height));
            if (this._backFadeColor.IsEmpty) {
                graphics.Clear(this.BackColor);
            } else {
                using (LinearGradientBrush brush = new LinearGradientBrush(area, this.BackColor, this._backFadeColor, LinearGradientMode.Vertical)) {
                    graphics.FillRectangle(brush, area);
                }
            }
            string text = this._textBox.Text;
            bool focused = this._textBox.Focused;
            Rectangle textArea = new Rectangle(3, 0, area.Width - 3, area.Height);
            TextFormatFlags flags = TextFormatFlags.NoPadding | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine;
            if (text.Length == 0 && !focused && this._prompt != null && this._prompt.Length > 0) {
                TextRenderer.DrawText(graphics, this._prompt, this.PromptFont, textArea, this._promptColor.IsEmpty ? SystemColors.GrayText : this._promptColor, flags);
                return;
            }
            if (this._displayMask == null || (this._hideMaskOnleave && !focused) || text.Length >= this._displayMask.Length) {
                return;
            }
            if (text.Length > 0) {
                int width = TextRenderer.MeasureText(graphics, text, this.Font, Size.Empty, flags).Width;
                textArea = new Rectangle(textArea.Left + width, 0, Math.Max(0, textArea.Width - width), area.Height);
            }
            TextRenderer.DrawText(graphics, this._displayMask.Substring(text.Length), this.Font, textArea, this._maskColor.IsEmpty ? SystemColors.GrayText : this._maskColor, flags);
        }
    }
}
