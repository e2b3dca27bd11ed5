/*
 * Line styles for cell borders, passed to the DrawLine and DrawRectangle border overloads of
 * ISpreadsheetGraphics.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum CellBorderPen
    {
        None,
        Hair,
        DashDotDot,
        DashDot,
        Dotted,
        Dashed,
        Thin,
        MediumDashDotDot,
        SlantedDashDotInner,
        SlantedDashDotOuter,
        SlantedDashDotDiagonal,
        MediumDashDot,
        MediumDashed,
        Medium,
        Thick
    }
}
