// Stand-in for the vendor control library (not its code): the spreadsheet control.
namespace Infragistics.Win.UltraWinSpreadsheet
{
	public class UltraSpreadsheet : UltraControlBase
	{
		// Font metrics are measured on demand here, so there is nothing cached to drop.
		internal void DirtyFontMetrics()
		{
		}

		internal void SafeDirtyChildElements(bool invalidate)
		{
			if (invalidate)
				this.Invalidate();
		}
	}
}
