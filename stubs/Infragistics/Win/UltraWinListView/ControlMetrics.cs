// Stand-in for the vendor control library (not its code): the list view's sizes (plain: the stand-in's own fixed values; sizes follow the client area unless set).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
	internal class ControlMetrics : UltraListViewElement
	{
		internal const int minimumColumnWidth = 10;
		internal static readonly Size columnHeaderTextPadding = new Size(4, 2);
		internal static readonly Size columnHeaderImagePadding = new Size(2, 2);
		internal static readonly Size sortIndicatorSize = new Size(8, 7);
		internal static readonly Size sortIndicatorPadding = new Size(3, 3);

		private Size? itemViewableAreaSize;
		private Size? itemContainerSize;

		internal ControlMetrics(UltraListView listView) : base(listView)
		{
		}

		private int columnHeaderHeight = 20;

		/// <summary>The height of the Details view's column header area (half as high again under touch metrics).</summary>
		public int ColumnHeaderHeight
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this.ListView, this.columnHeaderHeight); }
			set { this.columnHeaderHeight = value; }
		}

		/// <summary>The width of the filler header after the last column.</summary>
		public int DummyColumnHeaderWidth { get; set; }

		public Size ItemViewableAreaSize
		{
			get { return this.itemViewableAreaSize ?? this.ListView.ElementsRectangle.Size; }
			set { this.itemViewableAreaSize = value; }
		}

		public Size ItemContainerSize
		{
			get { return this.itemContainerSize ?? this.ItemViewableAreaSize; }
			set { this.itemContainerSize = value; }
		}

		public Size GetContainerSizeIconic(VisibleItemsCollection items)
		{
			return this.ItemContainerSize;
		}

		public Size GetContainerSizeList(VisibleItemsCollection items)
		{
			return this.ItemContainerSize;
		}

		/// <summary>The first item (of a row in the iconic views) at the scroll position, and how far its row starts above the top (a negative offset).</summary>
		public object GetFirstVisibleGroupOrItem(int scrollPosition, out int offset)
		{
			offset = 0;
			UltraListView listView = this.ListView;
			VisibleItemsCollection items = listView.VisibleItems;
			if (items.Count == 0)
				return null;
			bool iconic = listView.IsViewIconic;
			int rowHeight = iconic ? listView.ItemSettingsResolved.GetItemSizeIconic(false).Height : listView.ItemMetrics.ItemHeightList;
			int perRow = iconic ? System.Math.Max(1, this.ItemContainerSize.Width / System.Math.Max(1, listView.ItemSettingsResolved.GetItemSizeIconic(false).Width)) : 1;
			if (rowHeight <= 0 || scrollPosition <= 0 || (!iconic && listView.ItemSettingsResolved.IsMultiColumnList))
				return items[0];
			int row = System.Math.Min(scrollPosition / rowHeight, (items.Count - 1) / perRow);
			offset = -(scrollPosition - row * rowHeight);
			return items[row * perRow];
		}

		public Size MeasureString(string text, ref AppearanceData appData)
		{
			return TextRenderer.MeasureText(text ?? string.Empty, this.ListView.Font);
		}
	}
}
