// Stand-in for the vendor control library (not its code): what the grid calls on an exporter while it walks its rows.
namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>The grid calls BeginExport with the layout it exports, ProcessRow for each row (parents before children), then EndExport.</summary>
	public interface IUltraGridExporter
	{
		void BeginExport(UltraGridLayout exportLayout, RowsCollection rows);
		void ProcessRow(UltraGridRow row, ProcessRowParams processRowParams);
		void EndExport(bool cancelled);
	}
}
