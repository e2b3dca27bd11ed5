// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a combo whose list is a grid of its data source.
namespace Infragistics.Win.UltraDataGridView
{
	public class UltraGridComboColumn : UltraColumnBase
	{
		public object DataSource { get; set; }
		public string ValueMember { get; set; }
		public string DisplayMember { get; set; }
	}
}
