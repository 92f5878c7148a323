// Stand-in for the TELVORIX control suite's WindowDetailCaption: the caption detail of a docked window. It creates
// the caption buttons through its subclass (CreateButtons), wires the close and auto-hide buttons, and paints the whole
// caption (background, border and title, vertical for a side caption) in OnPaint; the subclasses place the buttons.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;
using TELVORIX.Common;

namespace TELVORIX.Docking
{
    public abstract class WindowDetailCaption : Control
    {
        protected InertButton _buttonClose;
        protected InertButton _buttonAutoHide;
        protected InertButton _buttonMaximize;
        protected IZoneMaximizeWindow _fullGenerator;
        protected ImageAttributes _imageAttributesNormal = new ImageAttributes();
        protected ImageAttributes _imageAttributesNoFocus = new ImageAttributes();
        protected bool _buttonClosePossible = true;
        protected bool _autoHide = true;
        protected bool _pinned = true;
        protected bool _floating;

        private readonly EventHandler _closeHandler;

        protected WindowDetailCaption(DockingManager manager, WindowContent wc, Size fixedSize,
                                      EventHandler closeHandler, EventHandler restoreHandler,
                                      EventHandler invertAutoHideHandler, ContextHandler contextHandler)
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer |
                     ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
            SetStyle(ControlStyles.Selectable, false);

            DockingManager = manager;
            _closeHandler = closeHandler;

            Font = manager.CaptionFont;
            Dock = DockStyle.Top;
            Size = fixedSize;

            DefineButtonRemapping();
            CreateButtons();

            if (_buttonClose != null)
                _buttonClose.Click += OnButtonClose;
            if (_buttonAutoHide != null)
                _buttonAutoHide.Click += OnButtonAutoHide;

            manager.Register(this);
        }

        public DockingManager DockingManager { get; private set; }

        /// <summary>The window whose caption this is.</summary>
        public Window ParentWindow { get; set; }

        /// <summary>A docking manager setting has changed: the base takes the caption font.</summary>
        public virtual void PropogateNameValue(PropogateName name, object value)
        {
            if (name == PropogateName.CaptionFont)
                Font = (Font)value;
            Invalidate();
        }

        public virtual void WindowGotFocus() { Invalidate(); }

        public virtual void WindowLostFocus() { Invalidate(); }

        public virtual void NotifyFullTitleText(string title) { Text = title; }

        public virtual void ParentStateChanged(State newState) { }

        public virtual void RemovedFromParent(Window parent) { }

        public virtual void AddedToParent(Window parent) { }

        protected abstract ImageList Images { get; }

        protected virtual void DefineButtonRemapping() { }

        protected virtual void OnAddMaximizeInterface() { }

        protected virtual void UpdateAutoHideImage() { }

        protected virtual void UpdateMaximizeImage() { }

        protected virtual void RecalculateButtons() { }

        protected virtual void CreateMaxButton() { }

        protected virtual void CreateButtons() { }

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            if (_buttonClose != null)
                RecalculateButtons();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            bool focused = (ParentWindow != null) && ParentWindow.ContainsFocus;
            bool office2007 = DockingManager.Style != VisualStyle.Office2003;
            Rectangle area = ClientRectangle;

            Color back, border, text;
            if (office2007)
            {
                back = Office2007ColorTable.TitleActiveLight(DockingManager.Style);
                border = Office2007ColorTable.TitleBorderColorDark(DockingManager.Style);
                text = Office2007ColorTable.TitleActiveTextColor(DockingManager.Style);
            }
            else
            {
                back = focused ? SystemColors.ActiveCaption : SystemColors.InactiveCaption;
                border = SystemColors.ControlDark;
                text = focused ? DockingManager.ActiveTextColor : DockingManager.InactiveTextColor;
            }

            using (Brush brush = new SolidBrush(back))
                g.FillRectangle(brush, area);
            using (Pen pen = new Pen(border))
                g.DrawRectangle(pen, area.X, area.Y, area.Width - 1, area.Height - 1);

            // The title takes the room that the buttons leave
            bool side = (Dock == DockStyle.Left);
            Rectangle textRect = side ? new Rectangle(0, ButtonsEnd(), area.Width, area.Height - ButtonsEnd())
                                      : new Rectangle(3, 0, ButtonsStart() - 3, area.Height);
            using (Brush brush = new SolidBrush(text))
            using (StringFormat format = new StringFormat())
            {
                format.LineAlignment = StringAlignment.Center;
                format.Trimming = StringTrimming.EllipsisCharacter;
                format.FormatFlags = StringFormatFlags.NoWrap;
                if (side)
                {
                    // A side caption's title runs down the caption
                    g.TranslateTransform(textRect.Right, textRect.Top);
                    g.RotateTransform(90);
                    g.DrawString(Text, Font, brush, new Rectangle(3, 0, textRect.Height - 3, textRect.Width), format);
                    g.ResetTransform();
                }
                else
                    g.DrawString(Text, Font, brush, textRect, format);
            }

            base.OnPaint(e);
        }

        private int ButtonsStart()
        {
            int left = Width;
            foreach (Control c in Controls)
                if (c.Visible && c.Left < left)
                    left = c.Left;
            return left;
        }

        private int ButtonsEnd()
        {
            int bottom = 0;
            foreach (Control c in Controls)
                if (c.Visible && c.Bottom > bottom)
                    bottom = c.Bottom;
            return bottom;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                DockingManager.Unregister(this);
            base.Dispose(disposing);
        }

        private void OnButtonClose(object sender, EventArgs e)
        {
            if (_closeHandler != null)
                _closeHandler(this, e);
        }

        private void OnButtonAutoHide(object sender, EventArgs e)
        {
            _pinned = !_pinned;
            UpdateAutoHideImage();
        }
    }
}
