// Stand-in for the vendor control library (not its code): the content area of the ribbon's full-window application menu.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ApplicationMenu2010ContentArea
	{
		public ApplicationMenu2010ItemSettings Settings { get; } = new ApplicationMenu2010ItemSettings();
	}
}
