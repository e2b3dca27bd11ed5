/*
 * Services an interaction manager needs from its host: focusing, bounds and layer size, mouse-over
 * and tooltip checks, cursor changes, and showing or hiding tooltips.
 */
namespace Infragistics.Controls.Grids.Core
{
    using Infragistics.Portable;
    
    internal interface ISpreadsheetInteractionManagerOwner
    {
        void FocusControlIfNeeded();
        Rect GetRelativeSpreadsheetControlBounds();
        Size GetLayerContainerSize();
        void HideToolTip();
        bool IsMouseOver();
        bool IsToolTipAllowed();
        void OnCursorChanged(SpreadsheetCursor cursor);
        void ShowToolTip(SpreadsheetToolTipContext tooltip);
    }
}
