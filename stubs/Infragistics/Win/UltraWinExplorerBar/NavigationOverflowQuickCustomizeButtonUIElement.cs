// Stand-in for the vendor control library (not its code): the quick customize button of an explorer bar's navigation overflow area.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class NavigationOverflowQuickCustomizeButtonUIElement : ButtonUIElementBase
	{
		public NavigationOverflowQuickCustomizeButtonUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
