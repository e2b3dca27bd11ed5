// Stand-in for the vendor control library (not its code): how a managed form draws its frame.
namespace Infragistics.Win.UltraWinToolbars
{
    public enum FormDisplayStyle
    {
        Default,
        StandardWithRibbon,
        ToolbarsOnly,
        Caption,
        StandardMdiChildrenNonMaximized,
        Aero,
        MenuButtonControlBox,
        RoundedFixedSizeThinBorder,
        DisplayApplicationCaptionAndSystemControls,
        MDIParentAlwaysContained,
        RoundedBorder,
        Standard,
        TitleBarWithToolbar,
        RoundedFixedSizeThinBorderCaption,
        None,
        Office2007,
    }
}
