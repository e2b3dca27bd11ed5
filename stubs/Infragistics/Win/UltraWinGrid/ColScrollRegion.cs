// Stand-in for the vendor control library (not its code): a column scroll region of the grid.
namespace Infragistics.Win.UltraWinGrid
{
	public class ColScrollRegion
	{
		internal UltraGrid Grid { get; set; }
		/// <summary>The stand-in grid does not scroll its columns: the region starts at 0.</summary>
		public int Left { get { return 0; } }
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
		/// <summary>The stand-in grid shows all its columns: nothing to scroll.</summary>
		public void ScrollColIntoView(UltraGridColumn column)
		{
		}
		public void ScrollColIntoView(UltraGridColumn column, bool leftAlign)
		{
		}
	}
}
