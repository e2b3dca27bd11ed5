// Stand-in for the vendor control library (not its code): the value of one item in one sub-item column.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewSubItem : UltraListViewItemBase
	{
		public UltraListViewSubItem()
		{
		}

		public UltraListViewItem Item { get; internal set; }
		public UltraListViewSubItemColumn Column { get; internal set; }

		private Appearance appearance;

		/// <summary>The sub-item's appearance, made on first use.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
