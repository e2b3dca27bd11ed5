// Stand-in for the vendor control library (not its code): lays out a control's tabs (plain: gives a tab area element with no tab elements).
namespace Infragistics.Win.UltraWinTabs
{
	public class TabManager
	{
		public UIElement CreateTabAreaUIElement(UIElement parent)
		{
			return new TabAreaUIElement(parent);
		}
	}
}
