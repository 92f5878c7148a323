/*
 * The layout for sidebar pages. A gradient sidebar with a divider and two icon boxes is docked on
 * the left, and a content panel fills the rest. The content panel paints itself by calling the
 * parent page's PaintPage in page coordinates, so the page and the panel draw as one surface. The
 * icon properties return stored images until the control's handle is created and the picture box
 * images after that.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace Lizenzierung
{
    internal class SidebarPage : PageBase
    {
        /// <summary>
        /// left panel
        /// </summary>
        internal LayoutPanel Sidebar;

        /// <summary>
        /// main part of control
        /// </summary>
        internal BufferedPanel ContentPanel;

        internal System.Windows.Forms.PictureBox SmallIconBox;

        internal OffsetPictureBox LargeIconBox;

        internal LayoutPanel Divider;

        internal Image SmallIconImage;

        internal Image LargeIconImage;

        internal string IconNameValue = StringTable.Get(913);

        internal bool UnusedFlag;

        protected SidebarPage(XmlPersistable limit) : base(limit)
        {
            // This clears the 8 pixels of padding set by PageBase before the child controls are
            // docked.
            this.DockPadding.All = 0;

            this.InitializeComponent();

            Sidebar.BackgroundImageLayout = ImageLayout.None;
            ContentPanel.BackgroundImageLayout = ImageLayout.None;
            Sidebar.TransparentBackground = true;
            Sidebar.Paint += new PaintEventHandler(OnSidebarPaint);
        }

        /// <summary>
        /// Outside the designer this constructor always throws NotSupportedException.
        /// </summary>
        private SidebarPage() : this(null)
        {
            if (LicenseManager.UsageMode != LicenseUsageMode.Designtime)
            {
                throw new NotSupportedException(StringTable.Get(914));
            }
        }

        /// <summary>
        /// occurs when the sidebar is being painted
        /// </summary>
        private void OnSidebarPaint(object sender, PaintEventArgs e)
        {
            // Only in the designer, a black strip 21 pixels high and 170 wide (the sidebar's
            // width) is drawn at the bottom.
            if (this.DesignMode)
            {
                e.Graphics.FillRectangle(Brushes.Black, new Rectangle(0, this.Height - 21, 170, 21));
            }
        }

        private void InitializeComponent()
        {
            // create controls
            this.Sidebar = new LayoutPanel();
            this.LargeIconBox = new OffsetPictureBox();
            this.SmallIconBox = new System.Windows.Forms.PictureBox();
            this.Divider = new LayoutPanel();
            this.ContentPanel = new SidebarPage.PaintForwardPanel();
            this.Sidebar.SuspendLayout();
            this.SuspendLayout();
            //
            // Sidebar
            //
            this.Sidebar.GradientColor = System.Drawing.Color.FromArgb(91, 151, 226);
            this.Sidebar.Controls.Add(this.LargeIconBox);
            this.Sidebar.Controls.Add(this.SmallIconBox);
            this.Sidebar.Controls.Add(this.Divider);
            this.Sidebar.Dock = System.Windows.Forms.DockStyle.Left;
            this.Sidebar.GradientStart = new System.Drawing.Point(0, 30);
            this.Sidebar.GradientEnd = new System.Drawing.Point(200, 75);
            this.Sidebar.Direction = GradientDirection.Vertical;
            this.Sidebar.Watermark = null;
            this.Sidebar.WatermarkLocation = new System.Drawing.Point(15, 45);
            this.Sidebar.Location = new System.Drawing.Point(8, 8);
            this.Sidebar.Name = StringTable.Get(915);
            this.Sidebar.Size = new System.Drawing.Size(170, 405);
            this.Sidebar.TabIndex = 1;
            //
            // LargeIconBox
            //
            this.LargeIconBox.BackColor = System.Drawing.Color.Transparent;
            this.LargeIconBox.Location = new System.Drawing.Point(20, 20);
            this.LargeIconBox.Name = StringTable.Get(916);
            this.LargeIconBox.OffsetBackground = false;
            this.LargeIconBox.Size = new System.Drawing.Size(130, 115);
            this.LargeIconBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
            this.LargeIconBox.TabIndex = 3;
            this.LargeIconBox.TabStop = false;
            this.LargeIconBox.Visible = false;
            //
            // SmallIconBox
            //
            this.SmallIconBox.BackColor = System.Drawing.Color.Transparent;
            this.SmallIconBox.Location = new System.Drawing.Point(92, 30);
            this.SmallIconBox.Name = StringTable.Get(917);
            this.SmallIconBox.Size = new System.Drawing.Size(48, 48);
            this.SmallIconBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
            this.SmallIconBox.TabIndex = 1;
            this.SmallIconBox.TabStop = false;
            this.SmallIconBox.Visible = false;
            //
            // Divider
            //
            this.Divider.GradientColor = System.Drawing.Color.FromArgb(233, 253, 255);
            this.Divider.Dock = System.Windows.Forms.DockStyle.Right;
            this.Divider.GradientAngle = 90;
            this.Divider.GradientStart = new System.Drawing.Point(0, 25);
            this.Divider.GradientEnd = new System.Drawing.Point(100, 75);
            this.Divider.Direction = GradientDirection.Horizontal;
            this.Divider.Watermark = null;
            this.Divider.WatermarkLocation = new System.Drawing.Point(0, 0);
            this.Divider.Location = new System.Drawing.Point(169, 0);
            this.Divider.Name = StringTable.Get(918);
            this.Divider.Size = new System.Drawing.Size(1, 405);
            this.Divider.TabIndex = 0;
            //
            // ContentPanel
            //
            this.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ContentPanel.Location = new System.Drawing.Point(178, 8);
            this.ContentPanel.Name = StringTable.Get(919);
            this.ContentPanel.Size = new System.Drawing.Size(498, 405);
            this.ContentPanel.TabIndex = 0;
            //
            // SidebarPage
            //
            this.Controls.Add(this.ContentPanel);
            this.Controls.Add(this.Sidebar);
            this.Name = StringTable.Get(920);
            this.Size = new System.Drawing.Size(684, 421);
            this.Sidebar.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        [Category("Appearance")]
        public Image SmallIcon
        {
            get
            {
                // Before the handle exists, the stored field is returned; after that, the image
                // shown in the picture box is returned.
                if (!this.IsHandleCreated)
                {
                    return SmallIconImage;
                }
                return SmallIconBox.Image;
            }
        }

        [Category("Appearance")]
        public Image LargeIcon
        {
            get
            {
                if (!this.IsHandleCreated)
                {
                    return LargeIconImage;
                }
                return LargeIconBox.Image;
            }
        }

        /// <summary>
        /// The DefaultValue attribute only affects designer serialization; the value used at run
        /// time comes from the field initializer.
        /// </summary>
        [DefaultValue("DefaultIcon"), Category("Appearance")]
        public string IconName
        {
            get
            {
                return IconNameValue;
            }
            set
            {
                IconNameValue = value;
            }
        }

        /// <summary>
        /// Draws nothing of its own when its parent is a PageBase; it has the page paint the region
        /// behind it instead.
        /// </summary>
        private sealed class PaintForwardPanel : BufferedPanel
        {
            public PaintForwardPanel() : base()
            {
            }

            /// <summary>
            /// occurs when a part of control needs repaint
            /// </summary>
            protected override void OnPaint(PaintEventArgs e)
            {
                PageBase step = this.Parent as PageBase;
                if (step != null)
                {
                    // The Graphics state is saved so that the translation does not reach later
                    // painting. The shift by -Left and -Top lets the page draw in its own
                    // coordinates: with the panel at Left 178, page x 178 falls at panel x 0.
                    GraphicsState state = e.Graphics.Save();
                    e.Graphics.TranslateTransform(-this.Left, -this.Top);
                    step.PaintPage(e);
                    e.Graphics.Restore(state);
                }
                else
                {
                    // With no PageBase parent, the panel paints normally.
                    base.OnPaint(e);
                }
            }
        }
    }
}
