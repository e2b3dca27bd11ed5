// Stand-in for the vendor control library (not its code): the element covering a whole grid (top of its element tree).
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridUIElement : ControlUIElementBase
	{
		public UltraGridUIElement(UltraGridBase grid)
			: base(grid, grid, false)
		{
		}
	}
}
