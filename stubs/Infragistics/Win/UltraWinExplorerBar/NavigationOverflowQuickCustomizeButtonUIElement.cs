// Stand-in for the vendor control library (not its code): the quick customize button of an explorer bar's navigation overflow area (a click opens its menu).
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class NavigationOverflowQuickCustomizeButtonUIElement : ButtonUIElementBase
	{
		public NavigationOverflowQuickCustomizeButtonUIElement(UIElement parent)
			: base(parent)
		{
		}

		/// <summary>Raises ElementClick, then opens the bar's quick customize menu beside the button.</summary>
		internal override void OnClick()
		{
			base.OnClick();
			((UltraExplorerBar)this.Control).ShowQuickCustomizeMenu(this.Rect);
		}
	}
}
