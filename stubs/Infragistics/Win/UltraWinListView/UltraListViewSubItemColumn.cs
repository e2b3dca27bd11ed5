// Stand-in for the vendor control library (not its code): a column of the list view that shows one sub-item of each item.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewSubItemColumn : UltraListViewColumnBase
	{
		private Appearance subItemAppearance;

		public UltraListViewSubItemColumn() : base(null, null)
		{
		}

		public UltraListViewSubItemColumn(string key) : base(null, key)
		{
		}

		public SubItemTipStyle SubItemTipStyle { get; set; }
		public DefaultableBoolean VisibleInDetailsView { get; set; }
		public DefaultableBoolean VisibleInTilesView { get; set; }
		public DefaultableBoolean VisibleInToolTip { get; set; }
		public int VisiblePositionInTilesView { get; set; }

		public Appearance SubItemAppearance
		{
			get { return this.subItemAppearance ?? (this.subItemAppearance = new Appearance()); }
			set { this.subItemAppearance = value; }
		}

		public bool HasSubItemAppearance
		{
			get { return this.subItemAppearance != null; }
		}
	}
}
