// Stand-in for the vendor control library (not its code): the display scale factors a tile view lays out for.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum ResolutionScale
	{
		Scale80Percent = 0,
		Scale100Percent = 1,
		Scale140Percent = 2,
		Scale180Percent = 3,
	}
}
