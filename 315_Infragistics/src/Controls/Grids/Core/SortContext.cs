/*
 * Where a sort applies: selection, worksheet sort settings, filter region or table.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum SortContext
    {
        Selection,
        WorksheetSortSettings,
        FilterRegion,
        Table,
    }
}
