// Stand-in for the vendor control library (not its code): the element covering an explorer bar; in the navigation pane style it holds the overflow area's quick customize button.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarUIElement : ControlUIElementBase
	{
		private const int ButtonSize = 20;

		public UltraExplorerBarUIElement(UltraExplorerBar explorerBar)
			: base(explorerBar, explorerBar, false)
		{
		}

		/// <summary>The quick customize button at the bottom right of a navigation pane; the bar's creation filter is asked before and after each element makes its children.</summary>
		protected override void PositionChildElements()
		{
			UltraExplorerBar bar = (UltraExplorerBar)this.Control;
			IUIElementCreationFilter filter = bar.CreationFilter;
			if (filter != null && filter.BeforeCreateChildElements(this))
				return;
			this.ChildElements.Clear();
			if (bar.Style == UltraExplorerBarStyle.OutlookNavigationPane)
			{
				NavigationOverflowQuickCustomizeButtonUIElement button = new NavigationOverflowQuickCustomizeButtonUIElement(this);
				button.Rect = new System.Drawing.Rectangle(this.Rect.Right - ButtonSize, this.Rect.Bottom - ButtonSize, ButtonSize, ButtonSize);
				this.ChildElements.Add(button);
				if (filter != null && !filter.BeforeCreateChildElements(button))
					filter.AfterCreateChildElements(button);
			}
			if (filter != null)
				filter.AfterCreateChildElements(this);
		}
	}
}
