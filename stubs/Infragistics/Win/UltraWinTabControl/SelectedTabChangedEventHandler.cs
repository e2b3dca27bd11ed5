// Stand-in for the vendor control library (not its code): handles a change of a tab control's selected tab.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void SelectedTabChangedEventHandler(object sender, SelectedTabChangedEventArgs e);
}
