// Stand-in for the vendor control library (not its code): where a ribbon group places its tools.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum RibbonGroupLayoutAlignment
	{
		Default,
		Near,
		Center,
		Far,
	}
}
