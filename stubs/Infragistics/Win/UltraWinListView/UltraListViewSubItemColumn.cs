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
		private DefaultableBoolean visibleInDetailsView, visibleInTilesView;

		/// <summary>Whether the Details view shows the column (Default: as SubItemColumnsVisibleByDefault says); the list view draws again on a change.</summary>
		public DefaultableBoolean VisibleInDetailsView
		{
			get { return this.visibleInDetailsView; }
			set { this.visibleInDetailsView = value; if (this.Control != null) this.Control.Invalidate(); }
		}

		/// <summary>Whether the Tiles view shows the column's sub-items; the list view draws again on a change.</summary>
		public DefaultableBoolean VisibleInTilesView
		{
			get { return this.visibleInTilesView; }
			set { this.visibleInTilesView = value; if (this.Control != null) this.Control.Invalidate(); }
		}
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
