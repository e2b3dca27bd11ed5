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
        MDI,
        RoundedSolidNonSizable,
        MDIParentAlwaysContained,
        RoundedBorder,
        RoundedCaption,
        RoundedToolCaption,
        TitleBarOnly,
        NoBrowserCaptionBar,
        Office2013,
        Standard,
        TitleBarWithToolbar,
        RoundedFixedSizeThinBorderCaption,
        None,
        Office2007,
        TabsGroupCaption,
        StandardTitleBarOfMdiChildForm,
        ControlBoxOnly,
        Custom,
    }
}
