// Stand-in for the vendor control library (not its code): the element covering the list view: the Details view's column header area along the top, the item container below.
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
			if (this.listView.View == UltraListViewStyle.Details)
			{
				UltraListViewColumnHeaderAreaUIElement headerArea = ExtractExistingElement(oldElements, typeof(UltraListViewColumnHeaderAreaUIElement), true) as UltraListViewColumnHeaderAreaUIElement
					?? new UltraListViewColumnHeaderAreaUIElement(this);
				int headerHeight = System.Math.Min(rect.Height, this.listView.Metrics.ColumnHeaderHeight);
				headerArea.Rect = new System.Drawing.Rectangle(rect.X, rect.Y, rect.Width, headerHeight);
				headerArea.DirtyChildElements(false);
				this.ChildElements.Add(headerArea);
				rect.Y += headerHeight;
				rect.Height -= headerHeight;
			}
			UltraListViewItemContainerUIElement container = ExtractExistingElement(oldElements, typeof(UltraListViewItemContainerUIElement), true) as UltraListViewItemContainerUIElement
				?? new UltraListViewItemContainerUIElement(this);
			container.Rect = rect;
			container.DirtyChildElements(false);
			this.ChildElements.Add(container);
		}
	}
}
