// Stand-in for the TELVORIX control suite's DockingManager: the settings that the captions read, handed on to every
// caption of the manager when they change (PropogateNameValue).
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using TELVORIX.Common;

namespace TELVORIX.Docking
{
    public class DockingManager
    {
        private readonly List<WindowDetailCaption> _captions = new List<WindowDetailCaption>();
        private Font _captionFont = SystemInformation.MenuFont;
        private Color _activeTextColor = SystemColors.ActiveCaptionText;
        private Color _inactiveTextColor = SystemColors.ControlText;

        public DockingManager(VisualStyle style)
        {
            Style = style;
            Factory = new DockingFactory();
        }

        public VisualStyle Style { get; set; }

        public DockingFactory Factory { get; private set; }

        /// <summary>Captions of windows docked at the top or bottom are drawn on the left side, vertically.</summary>
        public bool AllowSideCaptions { get; set; }

        /// <summary>The caption drawn is that of the active tab, shown.</summary>
        public bool IsActiveAndVisibleTab { get; set; }

        /// <summary>The caption drawn is that of the active tab, auto-hidden.</summary>
        public bool IsActiveAndHiddenTab { get; set; }

        public Font CaptionFont
        {
            get { return _captionFont; }
            set { _captionFont = value; Propogate(PropogateName.CaptionFont, value); }
        }

        public Color ActiveTextColor
        {
            get { return _activeTextColor; }
            set { _activeTextColor = value; Propogate(PropogateName.ActiveTextColor, value); }
        }

        public Color InactiveTextColor
        {
            get { return _inactiveTextColor; }
            set { _inactiveTextColor = value; Propogate(PropogateName.InactiveTextColor, value); }
        }

        internal void Register(WindowDetailCaption caption) { _captions.Add(caption); }

        internal void Unregister(WindowDetailCaption caption) { _captions.Remove(caption); }

        private void Propogate(PropogateName name, object value)
        {
            foreach (WindowDetailCaption caption in _captions.ToArray())
                caption.PropogateNameValue(name, value);
        }
    }

    /// <summary>Stand-in for the suite's factory of docking parts: creates the caption buttons.</summary>
    public class DockingFactory
    {
        public virtual InertButton CreateOffice2003CaptionButton(WindowDetailCaption caption)
        {
            return new InertButton();
        }

        public virtual InertButton CreateOffice2007CaptionButton(WindowDetailCaption caption)
        {
            return new InertButton();
        }
    }
}
