// Stand-in for the vendor control library (not its code): the handler of an Excel exporter event.
namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
	public delegate void ExportEndedEventHandler(object sender, ExportEndedEventArgs e);
}
