// Stand-in for the vendor control library (not its code): the element covering an explorer bar; in the navigation pane style it holds the quick customize button at the right of the overflow area, the strip below the headers.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarUIElement : ControlUIElementBase
	{
		private const int ButtonSize = 20;

		public UltraExplorerBarUIElement(UltraExplorerBar explorerBar)
			: base(explorerBar, explorerBar, false)
		{
		}

		/// <summary>The quick customize button at the right end of a navigation pane's overflow area (none while the area is hidden); the bar's creation filter is asked before and after each element makes its children.</summary>
		protected override void PositionChildElements()
		{
			UltraExplorerBar bar = (UltraExplorerBar)this.Control;
			IUIElementCreationFilter filter = bar.CreationFilter;
			if (filter != null && filter.BeforeCreateChildElements(this))
				return;
			this.ChildElements.Clear();
			System.Drawing.Rectangle area = bar.NavigationOverflowArea;
			if (area.Height > 0)
			{
				NavigationOverflowQuickCustomizeButtonUIElement button = new NavigationOverflowQuickCustomizeButtonUIElement(this);
				int size = System.Math.Min(ButtonSize, area.Height - 4);
				button.Rect = new System.Drawing.Rectangle(area.Right - size - 2, area.Y + (area.Height - size) / 2, size, size);
				this.ChildElements.Add(button);
				if (filter != null && !filter.BeforeCreateChildElements(button))
					filter.AfterCreateChildElements(button);
			}
			if (filter != null)
				filter.AfterCreateChildElements(this);
		}
	}
}
