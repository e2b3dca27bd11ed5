// Stand-in for the vendor control library (not its code): grid-wide behaviour settings.
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridOverride
	{
		public AllowAddNew AllowAddNew { get; set; }
		public DefaultableBoolean AllowUpdate { get; set; }
		public SelectType SelectTypeCell { get; set; }

		public Appearance ActiveCellAppearance { get; set; } = new Appearance();
		public Appearance ActiveRowAppearance { get; set; } = new Appearance();
		public UIElementBorderStyle BorderStyleCell { get; set; }
		public UIElementBorderStyle BorderStyleRow { get; set; }
		public Appearance CardAreaAppearance { get; set; } = new Appearance();
		public Appearance CellAppearance { get; set; } = new Appearance();
		public CellClickAction CellClickAction { get; set; }
		public int CellPadding { get; set; }
		public int CellSpacing { get; set; }
		public Appearance GroupByRowAppearance { get; set; } = new Appearance();
		public Appearance HeaderAppearance { get; set; } = new Appearance();
		public HeaderClickAction HeaderClickAction { get; set; }
		public HeaderStyle HeaderStyle { get; set; }
		public Appearance RowAppearance { get; set; } = new Appearance();
		public DefaultableBoolean RowSelectors { get; set; }
		public Appearance TemplateAddRowAppearance { get; set; } = new Appearance();
		public Appearance SelectedCellAppearance { get; set; } = new Appearance();
		public ShowExpansionIndicator ExpansionIndicator { get; set; }
		public DefaultableBoolean AllowDelete { get; set; }
		public DefaultableBoolean AllowRowFiltering { get; set; }
		public FilterUIType FilterUIType { get; set; }
		public IFilterUIProvider FilterUIProvider { get; set; }
		public FilterOperatorDefaultValue FilterOperatorDefaultValue { get; set; }
		public SelectType SelectTypeRow { get; set; }
		public SelectType SelectTypeCol { get; set; }
		public TipStyle TipStyleCell { get; set; }
		public RowSizing RowSizing { get; set; }
		public HeaderPlacement HeaderPlacement { get; set; }

		public void ResetBorderStyleCell()
		{
			this.BorderStyleCell = UIElementBorderStyle.Default;
		}

		public void ResetBorderStyleRow()
		{
			this.BorderStyleRow = UIElementBorderStyle.Default;
		}

		public void ResetCellSpacing()
		{
			this.CellSpacing = 0;
		}
	}
}
