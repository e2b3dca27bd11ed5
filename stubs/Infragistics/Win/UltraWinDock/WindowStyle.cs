// Stand-in for the vendor control library (not its code): the look of a dock manager's windows.
namespace Infragistics.Win.UltraWinDock
{
	public enum WindowStyle
	{
		Default,
		Windows,
		VisualStudio2005,
		Office2003,
		Office2007,
		VisualStudio2008,
	}
}
