// Stand-in for the TELVORIX control suite's GroupNodeVCbase: the base of the group node renderers. It holds the
// arrow bitmaps and sizes shared by them, the group colours, and the focus frame's default (none).
using System.Drawing;
using System.Drawing.Imaging;
using TELVORIX.Common;

namespace Tree.Controls
{
    public abstract class GroupNodeVCbase
    {
        protected static Image _upArrow;
        protected static Image _downArrow;
        protected static int _arrowWidth;
        protected static int _arrowHeight;
        protected static int _arrowWidthSpace;
        protected static int _arrowHeightSpace;
        protected static ImageAttributes _imageAttr;

        static GroupNodeVCbase()
        {
            _upArrow = ResourceHelper.LoadBitmap(typeof(GroupNodeVCbase), "Controls.Resources.UpArrow.bmp", Point.Empty);
            _downArrow = ResourceHelper.LoadBitmap(typeof(GroupNodeVCbase), "Controls.Resources.DownArrow.bmp", Point.Empty);
            _arrowWidth = _upArrow.Width;
            _arrowHeight = _upArrow.Height;
            _arrowWidthSpace = _arrowWidth + 2;
            _arrowHeightSpace = _arrowHeight + 2;
            _imageAttr = new ImageAttributes();
        }

        public virtual void DrawFocusIndication(TreeControl tc, Node n, Graphics g, Rectangle rect)
        {
        }

        /// <summary>The Office 2007 style that a group colouring stands for.</summary>
        protected internal static VisualStyle VisualStyleFromGroupColouring(GroupColoring coloring)
        {
            switch (coloring)
            {
                case GroupColoring.Office2007BlueLight:
                case GroupColoring.Office2007BlueDark:
                    return VisualStyle.Office2007Blue;
                case GroupColoring.Office2007SilverLight:
                case GroupColoring.Office2007SilverDark:
                    return VisualStyle.Office2007Silver;
                case GroupColoring.Office2007BlackLight:
                case GroupColoring.Office2007BlackDark:
                    return VisualStyle.Office2007Black;
                default:
                    return VisualStyle.Office2003;
            }
        }

        /// <summary>The two colours of a group node's gradient for the Office (non 2007) colouring: the darker first.</summary>
        protected internal static void GetGroupColouringOffice(TreeControl tc, bool selected, bool hot, ref Color backColor1, ref Color backColor2)
        {
            backColor1 = selected ? SystemColors.Highlight : (hot ? SystemColors.ControlDarkDark : SystemColors.ControlDark);
            backColor2 = SystemColors.ControlLightLight;
        }

        /// <summary>The text colour of a node.</summary>
        protected internal static Color GetForeColor(TreeControl tc, Node n, bool hot, bool selected)
        {
            return selected ? SystemColors.HighlightText : tc.ForeColor;
        }
    }
}
