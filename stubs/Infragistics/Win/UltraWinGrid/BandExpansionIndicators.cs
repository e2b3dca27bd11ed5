// Stand-in for the vendor control library (not its code): where the grid shows the expansion indicators of child bands (the samples set it by number).
namespace Infragistics.Win.UltraWinGrid
{
	public enum BandExpansionIndicators
	{
		Default = 0
	}
}
