// Stand-in for the TELVORIX control suite's docking windows: Window (a docked panel with a state and a caption),
// WindowContent (the window that shows a content with its title), State and ContextHandler.
using System.Drawing;
using System.Windows.Forms;

namespace TELVORIX.Docking
{
    public enum State
    {
        Floating,
        DockTop,
        DockBottom,
        DockLeft,
        DockRight
    }

    public delegate void ContextHandler(Point screenPos);

    /// <summary>Stand-in for the suite's zone that can maximize one of its windows.</summary>
    public interface IZoneMaximizeWindow
    {
        bool IsMaximizeAvailable();
        bool IsWindowMaximized(Window w);
    }

    public class Window : Panel
    {
        private State _state = State.DockLeft;
        private WindowDetailCaption _caption;

        public Window(DockingManager manager)
        {
            Dock = DockStyle.Left;
        }

        /// <summary>Smallest size that the window may be given; its caption adds its own height (or width).</summary>
        public Size MinimalSize { get; set; }

        public State State
        {
            get { return _state; }
            set
            {
                _state = value;
                switch (value)
                {
                    case State.DockTop: Dock = DockStyle.Top; break;
                    case State.DockBottom: Dock = DockStyle.Bottom; break;
                    case State.DockLeft: Dock = DockStyle.Left; break;
                    case State.DockRight: Dock = DockStyle.Right; break;
                    default: Dock = DockStyle.None; break;
                }
                if (_caption != null)
                {
                    _caption.RemovedFromParent(this);
                    _caption.ParentStateChanged(value);
                    _caption.AddedToParent(this);
                }
            }
        }

        /// <summary>The caption detail shown at the window's edge.</summary>
        public WindowDetailCaption Caption
        {
            get { return _caption; }
            set
            {
                if (_caption != null)
                {
                    _caption.RemovedFromParent(this);
                    Controls.Remove(_caption);
                    _caption.ParentWindow = null;
                }
                _caption = value;
                if (value != null)
                {
                    value.ParentWindow = this;
                    Controls.Add(value);
                    value.ParentStateChanged(_state);
                    value.AddedToParent(this);
                    value.NotifyFullTitleText(Text);
                }
            }
        }

        protected override void OnTextChanged(System.EventArgs e)
        {
            base.OnTextChanged(e);
            if (_caption != null)
                _caption.NotifyFullTitleText(Text);
        }

        protected override void OnEnter(System.EventArgs e)
        {
            base.OnEnter(e);
            if (_caption != null) _caption.WindowGotFocus();
        }

        protected override void OnLeave(System.EventArgs e)
        {
            base.OnLeave(e);
            if (_caption != null) _caption.WindowLostFocus();
        }
    }

    public class WindowContent : Window
    {
        public WindowContent(DockingManager manager) : base(manager)
        {
        }
    }
}
