// Stand-in for the vendor control library (not its code): ids of the Word writer properties in change notices.
namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public enum PropertyIds
	{
		AutoSize,
		CheckBoxExportStyle,
		WordTableSettings
	}
}
