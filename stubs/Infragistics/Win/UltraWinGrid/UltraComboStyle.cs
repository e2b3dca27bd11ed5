// Stand-in for the vendor control library (not its code): whether a combo's text can be typed in.
namespace Infragistics.Win.UltraWinGrid
{
	public enum UltraComboStyle
	{
		Default,
		DropDown,
		DropDownList
	}
}
