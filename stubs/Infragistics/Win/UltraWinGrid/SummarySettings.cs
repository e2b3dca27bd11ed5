// Stand-in for the vendor control library (not its code): a summary defined on a band.
namespace Infragistics.Win.UltraWinGrid
{
	public class SummarySettings
	{
		public string Formula { get; set; }
		public UltraGridBand Band { get; internal set; }
	}
}
