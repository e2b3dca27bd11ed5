// Stand-in for the vendor control library (not its code): a tab control; the selected tab's page fills the area below a row of tab captions (the tab row and pages are its base's).
namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTabControl : UltraTabControlBase
	{
	}
}
