// Stand-in for the vendor control library (not its code): where column headers are shown (UltraGrid.HeaderPlacement.cs).
namespace Infragistics.Win.UltraWinGrid
{
	public enum HeaderPlacement
	{
		Default,
		/// <summary>Above each island of a band's rows and again below each break in it (an expanded row's child rows); the default.</summary>
		RepeatOnBreak,
		/// <summary>Once above each island of a band's rows: a row after an expanded row's child rows shows none.</summary>
		OncePerRowIsland,
		/// <summary>As OncePerRowIsland, but a grouped band's headers show only above its group-by rows, not above the rows of each group.</summary>
		OncePerGroupedRowIsland,
		/// <summary>Every band's headers once, at the top of the grid, where they stay while the rows scroll.</summary>
		FixedOnTop
	}
}
