// Stand-in for the vendor control library (not its code): the handler of the tab control's ActiveTabChanging event.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void ActiveTabChangingEventHandler(object sender, ActiveTabChangingEventArgs e);
}
