// Stand-in for the vendor control library (not its code): handles RestoreTab.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void RestoreTabEventHandler(object sender, RestoreTabEventArgs e);
}
