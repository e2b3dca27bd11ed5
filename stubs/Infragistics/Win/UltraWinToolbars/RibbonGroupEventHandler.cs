// Stand-in for the vendor control library (not its code): handles an event about a ribbon group.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void RibbonGroupEventHandler(object sender, RibbonGroupEventArgs e);
}
