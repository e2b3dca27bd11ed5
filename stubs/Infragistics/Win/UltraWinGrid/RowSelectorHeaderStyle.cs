// Stand-in for the vendor control library (not its code): what the header above the row selectors shows.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowSelectorHeaderStyle
	{
		Default,
		ColumnChooserButtonWithSeparator,
		ExtendFirstColumn,
		ColumnChooserButton,
		SeparateElement
	}
}
