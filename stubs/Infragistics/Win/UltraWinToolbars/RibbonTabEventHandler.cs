// Stand-in for the vendor control library (not its code): handles an event about a ribbon tab.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void RibbonTabEventHandler(object sender, RibbonTabEventArgs e);
}
