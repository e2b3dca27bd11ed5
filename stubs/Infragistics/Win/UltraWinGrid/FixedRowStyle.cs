// Stand-in for the vendor control library (not its code): where fixed rows show.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FixedRowStyle
	{
		Default,
		Top,
		Bottom,
	}
}
