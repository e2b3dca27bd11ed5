// Stand-in for the vendor control library (not its code): the sizes a tool takes on a ribbon group.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum RibbonToolSize
	{
		Default,
		ImageOnly,
		Normal,
		Large
	}
}
