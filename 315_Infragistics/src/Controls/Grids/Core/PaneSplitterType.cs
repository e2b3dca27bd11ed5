/*
 * Identifies a row splitter, a column splitter, or their intersection.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum PaneSplitterType
    {
        RowSplitter,
        ColumnSplitter,
        SplitterIntersection,
    }
}
