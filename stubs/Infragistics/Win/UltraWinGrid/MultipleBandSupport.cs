// Stand-in for the vendor control library (not its code): how a column chooser shows the columns of several bands.
namespace Infragistics.Win.UltraWinGrid
{
	public enum MultipleBandSupport
	{
		SingleBandOnly,
		ShowBandSelectionUI,
		DisplayColumnsFromAllBands
	}
}
