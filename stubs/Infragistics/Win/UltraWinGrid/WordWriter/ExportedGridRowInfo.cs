// Stand-in for the vendor control library (not its code): a row the Word writer wrote.
namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	internal class ExportedGridRowInfo
	{
		internal ExportedGridRowInfo(UltraGridRow row)
		{
			this.Row = row;
		}

		public UltraGridRow Row { get; private set; }
	}
}
