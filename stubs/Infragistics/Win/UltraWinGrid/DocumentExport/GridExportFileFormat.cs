// Stand-in for the vendor control library (not its code): the file formats a grid is exported to as a report.
namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public enum GridExportFileFormat
	{
		PDF,
		PortableDocumentFormat = PDF
	}
}
