// Stand-in for the vendor control library (not its code): how the Word writer writes check boxes.
namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public enum CheckBoxExportStyle
	{
		Image
	}
}
