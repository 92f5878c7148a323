/*
 * A WinForms label that paints itself: an optional image on the left, then the text, or the hint
 * text in gray when Text is empty. The TextStyle can add a stacked shadow under the text and can
 * gray it out. Every setter that affects drawing invalidates the control, so a change is repainted
 * on the next paint. With AutoWrap set, GetPreferredSize measures the text against the width left
 * between the label's left edge and the parent's right padding. TextStyle carries only the shadow
 * depth and the enabled flag.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Lizenzierung
{
    /// <summary>
    /// Label of the licence pages: an image before the text, a shadow and a disabled look from its style,
    /// bold when emphasized, a hint when it has no text, and text that wraps at the edge of its parent.
    /// </summary>
    internal class StyledLabel : Label
    {
        internal string ParameterValue;
        internal string[] StyleKeysValue;
        internal bool AutoWrapValue;
        internal TextStyle StyleValue;
        internal string HintTextValue;
        internal bool EmphasizedValue;

        public StyledLabel()
        {
            // Transparent back colors are allowed, painting is double-buffered, and the label
            // repaints on every resize, because wrapping and alignment depend on its size.
            SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
        }

        public string Parameter
        {
            get { return ParameterValue; }
            set { ParameterValue = value; }
        }

        public string[] StyleKeys
        {
            get { return StyleKeysValue; }
            set { StyleKeysValue = value; }
        }

        /// <summary>
        /// wraps the text at the right edge of the parent when the label sizes itself
        /// </summary>
        public bool AutoWrap
        {
            get { return AutoWrapValue; }
            set
            {
                AutoWrapValue = value;
                this.Invalidate();
            }
        }

        public TextStyle Style
        {
            get { return StyleValue; }
            set
            {
                StyleValue = value;
                this.Invalidate();
            }
        }

        public string HintText
        {
            get { return HintTextValue; }
            set
            {
                HintTextValue = value;
                this.Invalidate();
            }
        }

        public bool Emphasized
        {
            get { return EmphasizedValue; }
            set
            {
                EmphasizedValue = value;
                this.Invalidate();
            }
        }

        /// <summary>
        /// WordBreak is always set. TopLeft has no case because the Left and Top flags are zero, so
        /// it keeps WordBreak alone.
        /// </summary>
        internal TextFormatFlags Flags
        {
            get
            {
                TextFormatFlags flags = TextFormatFlags.WordBreak;
                switch (this.TextAlign)
                {
                    case ContentAlignment.TopCenter: flags |= TextFormatFlags.HorizontalCenter; break;
                    case ContentAlignment.TopRight: flags |= TextFormatFlags.Right; break;
                    case ContentAlignment.MiddleLeft: flags |= TextFormatFlags.VerticalCenter; break;
                    case ContentAlignment.MiddleCenter: flags |= TextFormatFlags.VerticalCenter | TextFormatFlags.HorizontalCenter; break;
                    case ContentAlignment.MiddleRight: flags |= TextFormatFlags.VerticalCenter | TextFormatFlags.Right; break;
                    case ContentAlignment.BottomLeft: flags |= TextFormatFlags.Bottom; break;
                    case ContentAlignment.BottomCenter: flags |= TextFormatFlags.Bottom | TextFormatFlags.HorizontalCenter; break;
                    case ContentAlignment.BottomRight: flags |= TextFormatFlags.Bottom | TextFormatFlags.Right; break;
                }
                return flags;
            }
        }

        internal Font TextFont
        {
            // When emphasized, each call returns a new bold Font that the caller owns; OnPaint
            // disposes its copy at the end.
            get { return EmphasizedValue ? new Font(this.Font, FontStyle.Bold) : this.Font; }
        }

        internal int ImageWidth
        {
            // The width adds a 4-pixel gap between the image and the text. For a 16-pixel image
            // the text starts 20 pixels in.
            get { return this.Image == null ? 0 : this.Image.Width + 4; }
        }

        public override Size GetPreferredSize(Size proposedSize)
        {
            if (!AutoWrapValue || this.Parent == null)
            {
                return base.GetPreferredSize(proposedSize);
            }
            // Example: parent client width 500, Left 16, right padding 0, image 16 wide gives 500
            // - 16 - 0 - 20 = 464. The result is held at 1 or more so the measurement never gets a
            // zero or negative width.
            int width = Math.Max(1, this.Parent.ClientSize.Width - this.Left - this.Parent.Padding.Right - ImageWidth);
            Size size = TextRenderer.MeasureText(this.Text, TextFont, new Size(width, int.MaxValue), TextFormatFlags.WordBreak);
            // The height is the taller of the text and the image, plus the vertical padding.
            return new Size(size.Width + ImageWidth + this.Padding.Horizontal, Math.Max(size.Height, this.Image == null ? 0 : this.Image.Height) + this.Padding.Vertical);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Rectangle bounds = this.ClientRectangle;
            // Each side shrinks by half the padding. With integer division, an odd total loses one
            // pixel.
            bounds.Inflate(-this.Padding.Horizontal / 2, -this.Padding.Vertical / 2);
            if (this.Image != null)
            {
                // The image is centered vertically in the padded area.
                e.Graphics.DrawImage(this.Image, bounds.Left, bounds.Top + (bounds.Height - this.Image.Height) / 2, this.Image.Width, this.Image.Height);
                // The text area starts after the image and gap; its width is held at 0 or more.
                bounds = new Rectangle(bounds.Left + ImageWidth, bounds.Top, Math.Max(0, bounds.Width - ImageWidth), bounds.Height);
            }
            bool hint = string.IsNullOrEmpty(this.Text);
            string text = hint ? HintTextValue : this.Text;
            if (string.IsNullOrEmpty(text))
            {
                // With neither text nor hint there is nothing to draw beyond the image.
                return;
            }
            Font font = TextFont;
            TextFormatFlags flags = this.Flags;
            if (StyleValue != null && StyleValue.ShadowOffset > 0)
            {
                // Layers are drawn from the deepest offset inward, each in black at alpha 16.
                // Example: ShadowOffset 2 draws at (2,2) and then (1,1), so the shadow is darkest
                // where the layers overlap next to the text.
                for (int offset = StyleValue.ShadowOffset; offset > 0; offset--)
                {
                    Rectangle shadow = bounds;
                    shadow.Offset(offset, offset);
                    TextRenderer.DrawText(e.Graphics, text, font, shadow, Color.FromArgb(16, Color.Black), flags);
                }
            }
            Color color = this.ForeColor;
            // The text turns gray for the hint, for a disabled control, or for a style whose
            // Enabled is false.
            if (hint || !this.Enabled || (StyleValue != null && !StyleValue.Enabled))
            {
                color = SystemColors.GrayText;
            }
            TextRenderer.DrawText(e.Graphics, text, font, bounds, color, flags);
            // Only the bold copy from TextFont is disposed; the control's own Font is left alone.
            if (font != this.Font)
            {
                font.Dispose();
            }
        }
    }

    /// <summary>
    /// how a StyledLabel draws its text: the depth of its shadow and whether it looks enabled
    /// </summary>
    internal class TextStyle
    {
        internal int ShadowOffsetValue;
        /// <summary>
        /// Starts as true so that a new style does not gray out text.
        /// </summary>
        internal bool EnabledValue = true;

        public int ShadowOffset
        {
            get { return ShadowOffsetValue; }
            set { ShadowOffsetValue = value; }
        }

        public bool Enabled
        {
            get { return EnabledValue; }
            set { EnabledValue = value; }
        }
    }
}
