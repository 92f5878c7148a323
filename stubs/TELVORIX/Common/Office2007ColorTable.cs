// Stand-in for the TELVORIX control suite's Office 2007 colour table: the colours that the program's files ask for,
// one set for each Office 2007 style (plain values of this stand-in, not the suite's palette).
using System.Drawing;

namespace TELVORIX.Common
{
    public static class Office2007ColorTable
    {
        private static int Index(VisualStyle style)
        {
            switch (style)
            {
                case VisualStyle.Office2007Silver: return 1;
                case VisualStyle.Office2007Black: return 2;
                default: return 0;
            }
        }

        private static readonly Color[] _titleActiveLight = { Color.FromArgb(227, 239, 255), Color.FromArgb(243, 245, 248), Color.FromArgb(235, 235, 235) };
        private static readonly Color[] _titleBorderLight = { Color.FromArgb(173, 209, 255), Color.FromArgb(200, 205, 212), Color.FromArgb(190, 190, 190) };
        private static readonly Color[] _titleBorderDark = { Color.FromArgb(101, 147, 207), Color.FromArgb(111, 112, 116), Color.FromArgb(76, 83, 92) };
        private static readonly Color[] _titleActiveText = { Color.FromArgb(21, 66, 139), Color.FromArgb(76, 83, 92), Color.FromArgb(30, 30, 30) };

        public static Color TitleActiveLight(VisualStyle style) { return _titleActiveLight[Index(style)]; }

        public static Color TitleBorderColorLight(VisualStyle style) { return _titleBorderLight[Index(style)]; }

        public static Color TitleBorderColorDark(VisualStyle style) { return _titleBorderDark[Index(style)]; }

        public static Color TitleActiveTextColor(VisualStyle style) { return _titleActiveText[Index(style)]; }

        public static Color TabActiveTextColor(VisualStyle style, OfficeStyle officeStyle)
        {
            return _titleActiveText[Index(style)];
        }
    }
}
