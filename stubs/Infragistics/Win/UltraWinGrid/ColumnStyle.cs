// Stand-in for the vendor control library (not its code): the editor style of a grid column.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ColumnStyle
	{
		Default,
		DropDown,
		DropDownList,
		Button,
		DropDownValidate,
		RadioButton,
		RadioButtonGroup
	}
}
