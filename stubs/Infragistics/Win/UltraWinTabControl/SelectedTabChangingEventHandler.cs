// Stand-in for the vendor control library (not its code): handles a tab control's SelectedTabChanging.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void SelectedTabChangingEventHandler(object sender, SelectedTabChangingEventArgs e);
}
