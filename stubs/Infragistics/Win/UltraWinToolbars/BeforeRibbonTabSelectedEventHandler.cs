// Stand-in for the vendor control library (not its code): handles the event before a ribbon tab is selected.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void BeforeRibbonTabSelectedEventHandler(object sender, BeforeRibbonTabSelectedEventArgs e);
}
