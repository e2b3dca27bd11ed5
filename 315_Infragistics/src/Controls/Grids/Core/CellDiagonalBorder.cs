/*
 * Which diagonal lines a cell shows; the values are stored in one byte.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum CellDiagonalBorder : byte
    {
        None,
        TopLeftToBottomRight,
        BottomLeftToTopRight,
        Both
    }
}
