// Stand-in for the vendor control library (not its code): the phase of a tile drag.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum DragPhase
	{
		Begin,
		Move,
		End,
	}
}
