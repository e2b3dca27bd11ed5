// Stand-in for the vendor control library (not its code): the element covering a whole grid (top of its element tree).
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridUIElement : ControlUIElementBase
	{
		public UltraGridUIElement(UltraGridBase grid)
			: base(grid, grid, false)
		{
		}

		/// <summary>A header element for each column caption the grid shows.</summary>
		protected override void PositionChildElements()
		{
			UltraGrid grid = this.Control as UltraGrid;
			this.ChildElements.Clear();
			if (grid == null)
				return;
			foreach (System.Collections.Generic.KeyValuePair<HeaderBase, System.Drawing.Rectangle> header in grid.GetHeaderBounds())
			{
				HeaderUIElement element = new HeaderUIElement(this, header.Key);
				element.Rect = header.Value;
				this.ChildElements.Add(element);
			}
		}
	}
}
