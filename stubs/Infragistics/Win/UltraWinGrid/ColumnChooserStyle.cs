// Stand-in for the vendor control library (not its code): which columns a column chooser lists.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ColumnChooserStyle
	{
		HiddenColumnsOnly,
		AllColumnsWithCheckBoxes,
		AllColumnsAndChildBandsWithCheckBoxes,
		HiddenColumnsAndChildBands
	}
}
