// Stand-in for the vendor control library (not its code): where the grid shows the expansion indicators of child bands (the samples set it by number).
namespace Infragistics.Win.UltraWinGrid
{
	public enum BandExpansionIndicators
	{
		Default = 0,
		/// <summary>Each child band under an expanded row shows a line with its own expansion indicator, which shows and hides the band's rows.</summary>
		Show = 1
	}
}
