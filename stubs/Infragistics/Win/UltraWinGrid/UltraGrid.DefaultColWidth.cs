// Stand-in for the vendor control library (not its code): the default width of the grid's columns (the column layout is in UltraGrid.cs GetCellBounds).
namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The band's, else the layout's DefaultColWidth: the width of the band's columns that have none of their own (0 where neither is set).</summary>
		private int DefaultColWidthOf(UltraGridBand band)
		{
			return band.Override.DefaultColWidth > 0 ? band.Override.DefaultColWidth : System.Math.Max(0, this.displayLayout.Override.DefaultColWidth);
		}
	}
}
