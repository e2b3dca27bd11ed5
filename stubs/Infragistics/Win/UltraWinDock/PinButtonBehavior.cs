// Stand-in for the vendor control library (not its code): what the pin button of a group unpins.
namespace Infragistics.Win.UltraWinDock
{
	public enum PinButtonBehavior
	{
		Default,
		PinActivePane,
		PinTabGroup,
	}
}
