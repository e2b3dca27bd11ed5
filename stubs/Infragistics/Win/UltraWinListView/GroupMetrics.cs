// Stand-in for the vendor control library (not its code): the sizes of the list view's groups (plain: one header height and one group height, kept when set).
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
	internal class GroupMetrics : UltraListViewElement
	{
		internal GroupMetrics(UltraListView listView) : base(listView)
		{
		}

		public int GroupHeaderHeight { get; set; } = 20;
		public int GroupHeight { get; set; } = 100;

		public int GetGroupHeaderHeight(UltraListViewGroup group)
		{
			return this.GroupHeaderHeight;
		}

		public int GetGroupHeight(UltraListViewGroup group)
		{
			return this.GroupHeight;
		}

		public Size GetGroupSizeIconic(UltraListViewGroup group, bool minusSpacing)
		{
			return new Size(this.ListView.Metrics.ItemContainerSize.Width, this.GroupHeight);
		}
	}
}
