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

		/// <summary>The default width of an item in the iconic views (a tile, with its text and sub-items beside its image, is three times as wide).</summary>
		public int GetDefaultIconicColumnWidth(bool includeSpacing)
		{
			return this.ListView.View == UltraListViewStyle.Tiles ? 3 * this.DefaultIconicColumnWidth : this.DefaultIconicColumnWidth;
		}

		public int GetDefaultIconicRowHeight(bool includeSpacing)
		{
			return this.DefaultIconicRowHeight;
		}
	}
}
