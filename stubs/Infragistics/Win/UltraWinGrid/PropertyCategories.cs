// Stand-in for the vendor control library (not its code): which groups of settings a layout saves or loads.
namespace Infragistics.Win.UltraWinGrid
{
	[System.Flags]
	public enum PropertyCategories
	{
		None = 0,
		AppearanceCollection = 1,
		Bands = 2,
		ColScrollRegions = 4,
		General = 8,
		Groups = 16,
		RowScrollRegions = 32,
		SortedColumns = 64,
		UnboundColumns = 128,
		ValueLists = 256,
		Summaries = 512,
		ColumnFilters = 1024,
		All = 2047,
	}
}
