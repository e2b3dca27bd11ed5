// Stand-in for the vendor control library (not its code): a column scroll region of the grid.
namespace Infragistics.Win.UltraWinGrid
{
	public class ColScrollRegion
	{
		internal UltraGrid Grid { get; set; }
		/// <summary>How far the grid's cells are scrolled sideways.</summary>
		public int Left { get { return this.Grid == null ? 0 : this.Grid.HorizontalScrollOffset; } }
		public int Width { get { return this.Grid == null ? 0 : this.Grid.Width; } }
		public int Height { get { return this.Grid == null ? 0 : this.Grid.Height; } }
		/// <summary>The width the region shows cells in: the grid's, less the vertical scroll bar its rows now need.</summary>
		public int GetClientWidth(RowScrollRegion rowScrollRegion)
		{
			if (this.Grid == null)
				return 0;
			this.Grid.LayOutScrollBars();
			return this.Grid.RowsAreaWidth;
		}
		/// <summary>The height the region shows rows in: the grid's, less the horizontal scroll bar its columns now need.</summary>
		public int GetClientHeight(RowScrollRegion rowScrollRegion)
		{
			if (this.Grid == null)
				return 0;
			this.Grid.LayOutScrollBars();
			return this.Grid.RowsAreaHeight;
		}
		/// <summary>Scrolls the grid's cells sideways so that the column shows.</summary>
		public void ScrollColIntoView(UltraGridColumn column)
		{
			this.ScrollColIntoView(column, false);
		}
		public void ScrollColIntoView(UltraGridColumn column, bool leftAlign)
		{
			if (this.Grid != null && column != null)
				this.Grid.ScrollColumnIntoView(column, leftAlign);
		}
	}
}
