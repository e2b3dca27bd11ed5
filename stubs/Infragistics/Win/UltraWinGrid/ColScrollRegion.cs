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
		public int GetClientWidth(RowScrollRegion rowScrollRegion)
		{
			return this.Grid == null ? 0 : this.Grid.ClientSize.Width;
		}
		public int GetClientHeight(RowScrollRegion rowScrollRegion)
		{
			return this.Grid == null ? 0 : this.Grid.ClientSize.Height;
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
