// Stand-in for the vendor control library (not its code): a summary defined on a band.
namespace Infragistics.Win.UltraWinGrid
{
	public class SummarySettings : Infragistics.Win.CalcEngine.IFormulaProvider
	{
		public string Formula { get; set; }
		public UltraGridBand Band { get; internal set; }
		public string Key { get; internal set; }
		public SummaryPosition SummaryPosition { get; set; }
		public UltraGridColumn SummaryPositionColumn { get; set; }
		public SummaryDisplayAreas SummaryDisplayArea { get; set; }
	}
}
