// Stand-in for the vendor control library (not its code): the actions a combo performs.
namespace Infragistics.Win.UltraWinGrid
{
	public enum UltraComboAction
	{
		Dropdown,
		CloseDropdown,
		Enter
	}
}
