// Stand-in for the vendor control library (not its code): the sizes of the list view's items (plain: the stand-in's own fixed values, kept when set; half as large again under touch metrics).
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
	internal class ItemMetrics : UltraListViewElement
	{
		internal static readonly Size textAreaPaddingIconic = new Size(2, 2);

		internal ItemMetrics(UltraListView listView) : base(listView)
		{
		}

		private int itemHeightList = 18;

		public int ItemHeightList
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this.ListView, this.itemHeightList); }
			set { this.itemHeightList = value; }
		}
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
			int width = Infragistics.Win.Touch.UltraTouchProvider.Scale(this.ListView, this.DefaultIconicColumnWidth);
			return this.ListView.View == UltraListViewStyle.Tiles ? 3 * width : width;
		}

		public int GetDefaultIconicRowHeight(bool includeSpacing)
		{
			return Infragistics.Win.Touch.UltraTouchProvider.Scale(this.ListView, this.DefaultIconicRowHeight);
		}
	}
}
