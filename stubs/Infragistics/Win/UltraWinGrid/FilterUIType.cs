// Stand-in for the vendor control library (not its code): how row filters are offered.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FilterUIType
	{
		Default,
		HeaderIcons,
		FilterRow,
	}
}
