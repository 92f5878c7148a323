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

        public DockingManager(VisualStyle style)
        {
            Style = style;
            Factory = new DockingFactory();
        }

        public VisualStyle Style { get; private set; }

        public DockingFactory Factory { get; private set; }

        /// <summary>Captions of windows docked at the top or bottom are drawn on the left side, vertically.</summary>
        public bool AllowSideCaptions { get; set; }

        /// <summary>The caption drawn is that of the active tab, shown.</summary>
        public bool IsActiveAndVisibleTab { get; private set; }

        /// <summary>The caption drawn is that of the active tab, auto-hidden.</summary>
        public bool IsActiveAndHiddenTab { get; private set; }

        public Font CaptionFont
        {
            get { return _captionFont; }
            set { _captionFont = value; Propogate(PropogateName.CaptionFont, value); }
        }

        public Color ActiveTextColor
        {
            get { return SystemColors.ActiveCaptionText; }
        }

        public Color InactiveTextColor
        {
            get { return SystemColors.ControlText; }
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
