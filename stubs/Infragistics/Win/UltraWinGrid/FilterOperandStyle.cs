// Stand-in for the vendor control library (not its code): how a filter operand is entered.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FilterOperandStyle
	{
		Default,
		None,
		Edit,
		DropDownList,
		Combo,
		DisallowCustom,
	}
}
