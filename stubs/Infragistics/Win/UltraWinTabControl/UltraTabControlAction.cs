// Stand-in for the vendor control library (not its code): the key actions of a tab control (the stand-in performs none).
namespace Infragistics.Win.UltraWinTabControl
{
	public enum UltraTabControlAction
	{
	}
}
