// Stand-in for the vendor control library (not its code): whether a column is left out of the column chooser.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ExcludeFromColumnChooser
	{
		Default,
		True,
		False
	}
}
