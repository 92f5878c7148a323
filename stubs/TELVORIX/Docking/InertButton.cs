// Stand-in for the TELVORIX control suite's caption button: a flat button that draws its image through its
// ImageAttributes (the caption remaps the image colours with them) inside a thin frame.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;
using TELVORIX.Common;

namespace TELVORIX.Docking
{
    public class InertButton : Control
    {
        private Image _image;
        private ImageAttributes _imageAttributes;
        private bool _hot;

        public InertButton()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint |
                     ControlStyles.SupportsTransparentBackColor, true);
            SetStyle(ControlStyles.Selectable, false);
            BackColor = Color.Transparent;
        }

        public VisualStyle Style { get; set; }

        public Image Image
        {
            get { return _image; }
            set { _image = value; Invalidate(); }
        }

        public ImageAttributes ImageAttributes
        {
            get { return _imageAttributes; }
            set { _imageAttributes = value; Invalidate(); }
        }

        protected override void OnMouseEnter(EventArgs e) { _hot = true; Invalidate(); base.OnMouseEnter(e); }

        protected override void OnMouseLeave(EventArgs e) { _hot = false; Invalidate(); base.OnMouseLeave(e); }

        protected override void OnPaint(PaintEventArgs e)
        {
            Rectangle frame = new Rectangle(0, 0, Width - 1, Height - 1);
            if (_hot)
                using (Brush brush = new SolidBrush(Color.FromArgb(80, SystemColors.Highlight)))
                    e.Graphics.FillRectangle(brush, frame);

            if (_image != null)
            {
                Rectangle dest = new Rectangle((Width - _image.Width) / 2, (Height - _image.Height) / 2, _image.Width, _image.Height);
                e.Graphics.DrawImage(_image, dest, 0, 0, _image.Width, _image.Height, GraphicsUnit.Pixel, _imageAttributes);
            }

            e.Graphics.DrawRectangle(_hot ? SystemPens.Highlight : SystemPens.ControlDark, frame);
            base.OnPaint(e);
        }
    }
}
