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
        RoundedFixedSizeThinBorder,
        MDIParentAlwaysContained,
    }
}
