// Stand-in for the vendor control library (not its code): handler of a tab control's ActiveTabChanged event.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void ActiveTabChangedEventHandler(object sender, ActiveTabChangedEventArgs e);
}
