// Stand-in for the vendor control library (not its code): the strip a tab control's tabs are shown in.
namespace Infragistics.Win.UltraWinTabs
{
	public class TabAreaUIElement : UIElement
	{
		public TabAreaUIElement(UIElement parent) : base(parent)
		{
		}
	}
}
