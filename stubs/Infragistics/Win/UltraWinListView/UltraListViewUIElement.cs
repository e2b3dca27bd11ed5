// Stand-in for the vendor control library (not its code): the element covering the list view: the Details view's column header area along the top, the item container below (or, with groups shown, a group element per group, its items in a container under its header).
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewUIElement : ControlUIElementBase
	{
		private readonly UltraListView listView;

		public UltraListViewUIElement(UltraListView listView) : base(listView, listView, true)
		{
			this.listView = listView;
		}

		protected override void PositionChildElements()
		{
			UIElementsCollection oldElements = this.ChildElements;
			this.childElementsCollection = null;
			IUIElementCreationFilter creationFilter = this.listView.CreationFilter;
			if (creationFilter != null && creationFilter.BeforeCreateChildElements(this))
				return;
			this.PositionDefaultChildElements(oldElements);
			if (creationFilter != null)
				creationFilter.AfterCreateChildElements(this);
		}

		private void PositionDefaultChildElements(UIElementsCollection oldElements)
		{
			System.Drawing.Rectangle rect = this.RectInsideBorders;
			UltraListViewColumnHeaderAreaUIElement headerArea = null;
			if (this.listView.View == UltraListViewStyle.Details)
			{
				headerArea = ExtractExistingElement(oldElements, typeof(UltraListViewColumnHeaderAreaUIElement), true) as UltraListViewColumnHeaderAreaUIElement
					?? new UltraListViewColumnHeaderAreaUIElement(this);
				int headerHeight = System.Math.Min(rect.Height, this.listView.Metrics.ColumnHeaderHeight);
				headerArea.Rect = new System.Drawing.Rectangle(rect.X, rect.Y, rect.Width, headerHeight);
				headerArea.DirtyChildElements(false);
				rect.Y += headerHeight;
				rect.Height -= headerHeight;
			}
			if (this.listView.ShowsGroupedItems)
			{
				// The groups stack from the top, scrolled up by the scroll position; only those in view are laid out.
				int y = rect.Y - this.listView.ScrollManager.ScrollPosition.Y;
				foreach (UltraListViewGroup group in this.listView.VisibleGroups)
				{
					int height = this.listView.GetGroupHeight(group), header = this.listView.GroupMetrics.GetGroupHeaderHeight(group);
					if (height > 0 && y + height > rect.Y && y < rect.Bottom)
					{
						UltraListViewGroupUIElement groupElement = new UltraListViewGroupUIElement(this, group) { Rect = new System.Drawing.Rectangle(rect.X, y, rect.Width, height) };
						UltraListViewItemContainerUIElement items = new UltraListViewItemContainerUIElement(groupElement) { Rect = new System.Drawing.Rectangle(rect.X, y + header, rect.Width, height - header) };
						items.DirtyChildElements(false);
						groupElement.ChildElements.Add(items);
						this.ChildElements.Add(groupElement);
					}
					y += height;
				}
			}
			else
			{
				UltraListViewItemContainerUIElement container = ExtractExistingElement(oldElements, typeof(UltraListViewItemContainerUIElement), true) as UltraListViewItemContainerUIElement
					?? new UltraListViewItemContainerUIElement(this);
				container.Rect = rect;
				container.DirtyChildElements(false);
				this.ChildElements.Add(container);
			}
			// The column headers come last: they are drawn over rows scrolled partly under them and found first under the mouse.
			if (headerArea != null)
				this.ChildElements.Add(headerArea);
		}
	}
}
