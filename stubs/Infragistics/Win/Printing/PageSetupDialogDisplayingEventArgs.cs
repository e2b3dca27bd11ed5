// Stand-in for the vendor control library (not its code): the arguments of the print preview dialog's PageSetupDialogDisplaying event.
namespace Infragistics.Win.Printing
{
	public class PageSetupDialogDisplayingEventArgs : System.ComponentModel.CancelEventArgs
	{
	}
}
