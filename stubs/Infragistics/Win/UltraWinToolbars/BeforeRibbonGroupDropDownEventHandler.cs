// Stand-in for the vendor control library (not its code): handles the event before a ribbon group drops down.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void BeforeRibbonGroupDropDownEventHandler(object sender, BeforeRibbonGroupDropDownEventArgs e);
}
