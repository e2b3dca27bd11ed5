// Stand-in for the vendor control library (not its code): handles the event before a ribbon tab drops down.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void BeforeRibbonTabDropDownEventHandler(object sender, BeforeRibbonTabDropDownEventArgs e);
}
