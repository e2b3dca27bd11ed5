// Stand-in for the vendor control library (not its code): the page of controls shared by all tabs.
namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTabSharedControlsPage : UltraTabPageControl
	{
	}
}
