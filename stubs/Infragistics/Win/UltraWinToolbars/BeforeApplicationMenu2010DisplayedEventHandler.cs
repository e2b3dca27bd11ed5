// Stand-in for the vendor control library (not its code): the handler of the event raised before the application menu shows.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void BeforeApplicationMenu2010DisplayedEventHandler(object sender, BeforeApplicationMenu2010DisplayedEventArgs e);
}
