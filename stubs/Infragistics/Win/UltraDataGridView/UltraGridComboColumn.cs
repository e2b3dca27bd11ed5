// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a combo whose list is a grid of its data source.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells show the DisplayMember text of the data source's row whose ValueMember holds their value; a row picked from a cell's list (or its text typed) is written back as that row's value.</summary>
	public class UltraGridComboColumn : UltraColumnBase
	{
		/// <summary>The drop-down grid of the data source whose rows are the cells' items.</summary>
		private readonly Infragistics.Win.UltraWinGrid.UltraDropDown items = new Infragistics.Win.UltraWinGrid.UltraDropDown();

		public UltraGridComboColumn()
			: base(new ItemComboCell())
		{
		}

		public object DataSource
		{
			get { return this.items.DataSource; }
			set { this.items.DataSource = value; }
		}

		public string ValueMember
		{
			get { return this.items.ValueMember; }
			set { this.items.ValueMember = value; }
		}

		public string DisplayMember
		{
			get { return this.items.DisplayMember; }
			set { this.items.DisplayMember = value; }
		}

		internal override IValueList ItemList
		{
			get { return this.items; }
		}
	}
}
