// Stand-in for the vendor control library (not its code): what a mouse click does to enter edit mode.
namespace Infragistics.Win.UltraWinEditors
{
	public enum EnterEditModeMouseBehavior
	{
		Default,
		EnterEditMode,
		EnterEditModeAndClick,
	}
}
