// Stand-in for the vendor control library (not its code): the handler of the print preview dialog's PageSetupDialogDisplaying event.
namespace Infragistics.Win.Printing
{
	public delegate void PageSetupDialogDisplayingEventHandler(object sender, PageSetupDialogDisplayingEventArgs e);
}
