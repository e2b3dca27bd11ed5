// Stand-in for the vendor control library (not its code): the sizes of the list view's items (plain: the stand-in's own fixed values, kept when set).
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
	internal class ItemMetrics : UltraListViewElement
	{
		internal static readonly Size textAreaPaddingIconic = new Size(2, 2);

		internal ItemMetrics(UltraListView listView) : base(listView)
		{
		}

		public int ItemHeightList { get; set; } = 18;
		public Size DefaultImageSize { get; set; } = new Size(16, 16);
		public Size DefaultSpacing { get; set; } = new Size(10, 10);
		public int AutoColumnWidthList { get; set; } = 150;
		public int DefaultIconicColumnWidth { get; set; } = 80;
		public int DefaultIconicRowHeight { get; set; } = 80;

		public int GetItemHeightList(bool includeSpacing)
		{
			return this.ItemHeightList;
		}

		public int GetDefaultIconicColumnWidth(bool includeSpacing)
		{
			return this.DefaultIconicColumnWidth;
		}

		public int GetDefaultIconicRowHeight(bool includeSpacing)
		{
			return this.DefaultIconicRowHeight;
		}
	}
}
