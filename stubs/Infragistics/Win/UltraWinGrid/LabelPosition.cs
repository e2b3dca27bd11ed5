// Stand-in for the vendor control library (not its code): where a row layout cell's label goes.
namespace Infragistics.Win.UltraWinGrid
{
	public enum LabelPosition
	{
		Default,
		None,
		Top,
		Bottom,
		Left,
		Right,
		LabelOnly
	}
}
