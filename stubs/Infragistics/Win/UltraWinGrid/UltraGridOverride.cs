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
		public int MinRowHeight { get; set; }
		public int MaxSelectedRows { get; set; }
		public int CellSpacing { get; set; }
		public Appearance GroupByRowAppearance { get; set; } = new Appearance();
		public Appearance HeaderAppearance { get; set; } = new Appearance();
		public AllowHeaderEditing AllowEditingBandHeaders { get; set; }
		public AllowHeaderEditing AllowEditingColumnHeaders { get; set; }
		public AllowHeaderEditing AllowEditingGroupHeaders { get; set; }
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
		public AllowRowSummaries AllowRowSummaries { get; set; }
		public TipStyle TipStyleCell { get; set; }
		public RowSizing RowSizing { get; set; }
		public HeaderPlacement HeaderPlacement { get; set; }
		public AllowColSizing AllowColSizing { get; set; }
		public AllowColMoving AllowColMoving { get; set; }
		public SupportDataErrorInfo SupportDataErrorInfo { get; set; }
		public int DefaultRowHeight { get; set; }
		public Appearance RowSelectorHeaderAppearance { get; set; } = new Appearance();
		public RowSelectorHeaderStyle RowSelectorHeaderStyle { get; set; }
		public RowSelectorNumberStyle RowSelectorNumberStyle { get; set; }
		public Appearance CardCaptionAppearance { get; set; } = new Appearance();
		public Appearance SelectedCardCaptionAppearance { get; set; } = new Appearance();
		public int CardSpacing { get; set; }
		public UIElementBorderStyle BorderStyleCardArea { get; set; }
		public UIElementBorderStyle BorderStyleHeader { get; set; }

		/// <summary>Puts every setting back to its default: values to their type's default, appearances to new empty ones.</summary>
		public void Reset()
		{
			foreach (System.Reflection.PropertyInfo property in typeof(UltraGridOverride).GetProperties())
			{
				if (!property.CanWrite)
					continue;
				if (property.PropertyType == typeof(Appearance))
					property.SetValue(this, new Appearance(), null);
				else
					property.SetValue(this, property.PropertyType.IsValueType ? System.Activator.CreateInstance(property.PropertyType) : null, null);
			}
		}
		public Appearance DataErrorCellAppearance { get; set; } = new Appearance();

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
