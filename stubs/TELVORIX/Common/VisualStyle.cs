// Stand-in for the TELVORIX control suite's VisualStyle: the visual styles that the program's files name.
namespace TELVORIX.Common
{
    public enum VisualStyle
    {
        Office2003,
        Office2007Blue,
        Office2007Silver,
        Office2007Black
    }

    // Stand-in for the suite's OfficeStyle: the Office 2007 palette variant that the program's files name.
    public enum OfficeStyle
    {
        LightEnhanced
    }

    // Stand-in for the suite's PropogateName: the docking manager properties that it hands on to its captions.
    public enum PropogateName
    {
        CaptionFont,
        ActiveTextColor,
        InactiveTextColor,
        Apply2007ClearType
    }
}
