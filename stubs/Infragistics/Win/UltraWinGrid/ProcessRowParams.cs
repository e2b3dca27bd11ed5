// Stand-in for the vendor control library (not its code): what an exporter asks of the grid after a row (skip it, its descendants, its siblings, stop).
namespace Infragistics.Win.UltraWinGrid
{
	public class ProcessRowParams
	{
		public bool SkipRow { get; set; }
		public bool SkipDescendants { get; set; }
		public bool SkipSiblings { get; set; }
		public bool TerminateExport { get; set; }
	}
}
