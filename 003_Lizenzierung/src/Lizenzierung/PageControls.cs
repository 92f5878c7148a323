/*
 * Supplies custom-painted panels and thin control subclasses for the licence pages. LayoutPanel
 * keeps its gradient and watermark settings in fields; each property setter writes its field and
 * then calls Invalidate, so the next OnPaintBackground repaints with the new values. BufferedPanel
 * turns on double-buffered user painting, and NavigationMenu builds on it with a transparent back
 * colour. TextInput and WebBrowserHost add nothing to their bases.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Lizenzierung
{
    /// <summary>
    /// Panel that fills itself with a gradient from its back colour to GradientColor between GradientStart and
    /// GradientEnd (percent of its width or height, after Direction) and draws a watermark image.
    /// </summary>
    internal class LayoutPanel : Panel
    {
        /// <summary>
        /// Color.Empty switches the gradient off: OnPaintBackground then paints only the base
        /// background and skips the watermark too.
        /// </summary>
        internal Color GradientColorValue = Color.Empty;
        /// <summary>
        /// Start and end are percentages; only Y is read for a vertical gradient and only X
        /// otherwise, clamped to 0..100 when painting.
        /// </summary>
        internal Point GradientStartValue = new Point(0, 0);
        internal Point GradientEndValue = new Point(100, 100);
        internal GradientDirection DirectionValue = GradientDirection.Vertical;
        internal int GradientAngleValue;
        internal Image WatermarkValue;
        internal Point WatermarkLocationValue;
        internal bool TransparentBackgroundValue;

        public LayoutPanel()
        {
            // SupportsTransparentBackColor is what lets TransparentBackground set BackColor to
            // Color.Transparent, which WinForms otherwise rejects. ResizeRedraw makes the gradient
            // get recomputed for the new size.
            SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint, true);
        }

        public Color GradientColor
        {
            get { return GradientColorValue; }
            set { GradientColorValue = value; Invalidate(); }
        }

        public Point GradientStart
        {
            get { return GradientStartValue; }
            set { GradientStartValue = value; Invalidate(); }
        }

        public Point GradientEnd
        {
            get { return GradientEndValue; }
            set { GradientEndValue = value; Invalidate(); }
        }

        public GradientDirection Direction
        {
            get { return DirectionValue; }
            set { DirectionValue = value; Invalidate(); }
        }

        /// <summary>
        /// angle of the gradient; 0 takes the angle of Direction
        /// </summary>
        public int GradientAngle
        {
            get { return GradientAngleValue; }
            set { GradientAngleValue = value; Invalidate(); }
        }

        public Image Watermark
        {
            get { return WatermarkValue; }
            set { WatermarkValue = value; Invalidate(); }
        }

        public Point WatermarkLocation
        {
            get { return WatermarkLocationValue; }
            set { WatermarkLocationValue = value; Invalidate(); }
        }

        /// <summary>
        /// the panel starts from its parent's background instead of its back colour
        /// </summary>
        public bool TransparentBackground
        {
            get { return TransparentBackgroundValue; }
            set
            {
                TransparentBackgroundValue = value;
                // Setting false leaves BackColor transparent until it is set to another colour.
                if (value)
                {
                    this.BackColor = Color.Transparent;
                }
                Invalidate();
            }
        }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            // A zero-sized client rectangle is skipped because LinearGradientBrush cannot be built
            // from an empty rectangle.
            if (GradientColorValue.IsEmpty || this.Width <= 0 || this.Height <= 0)
            {
                return;
            }
            bool vertical = DirectionValue == GradientDirection.Vertical;
            // With GradientAngle 0, Vertical gives 90 degrees (top to bottom) and Horizontal gives
            // 0 degrees (left to right).
            float angle = GradientAngleValue != 0 ? GradientAngleValue : (vertical ? 90f : 0f);
            // With a fully transparent back colour, the fade starts from the gradient colour at
            // alpha 0. Only the opacity then changes, and the RGB of the transparent colour is not
            // mixed in.
            Color start = this.BackColor.A == 0 ? Color.FromArgb(0, GradientColorValue) : this.BackColor;
            Rectangle area = this.ClientRectangle;
            using (LinearGradientBrush brush = new LinearGradientBrush(area, start, GradientColorValue, angle))
            {
                // Example: vertical with start Y 20 and end Y 80 gives from 0.2 and to 0.8. The
                // top fifth keeps the start colour, the band from 20% to 80% fades, and the rest
                // is GradientColor.
                float from = Math.Max(0, Math.Min(100, vertical ? GradientStartValue.Y : GradientStartValue.X)) / 100f;
                // An end below the start is raised to from, which turns the fade into a hard edge
                // at that point.
                float to = Math.Max(from, Math.Min(100, vertical ? GradientEndValue.Y : GradientEndValue.X) / 100f);
                // GDI+ needs blend positions that start at 0 and end at 1, with one factor per
                // position.
                Blend blend = new Blend(4);
                blend.Positions = new float[] { 0f, from, to, 1f };
                blend.Factors = new float[] { 0f, 0f, 1f, 1f };
                brush.Blend = blend;
                e.Graphics.FillRectangle(brush, area);
            }
            if (WatermarkValue != null)
            {
                // The watermark is drawn at its own size after the gradient, so it sits on top of
                // it.
                e.Graphics.DrawImage(WatermarkValue, WatermarkLocationValue.X, WatermarkLocationValue.Y, WatermarkValue.Width, WatermarkValue.Height);
            }
        }
    }

    /// <summary>
    /// Panel that paints double buffered.
    /// </summary>
    internal class BufferedPanel : Panel
    {
        public BufferedPanel()
        {
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint | ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor, true);
        }
    }

    /// <summary>
    /// The menu of a sidebar page: a container on a transparent background.
    /// </summary>
    internal class NavigationMenu : BufferedPanel
    {
        public NavigationMenu()
        {
            // Allowed because the BufferedPanel constructor sets SupportsTransparentBackColor.
            this.BackColor = Color.Transparent;
        }
    }

    /// <summary>
    /// Text field of the licence pages.
    /// </summary>
    internal class TextInput : TextBox
    {
    }

    /// <summary>
    /// Browser control that a CaptionedPanel hosts.
    /// </summary>
    internal class WebBrowserHost : WebBrowser
    {
    }
}
