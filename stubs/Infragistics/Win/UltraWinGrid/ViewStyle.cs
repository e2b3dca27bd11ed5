// Stand-in for the vendor control library (not its code): whether the grid shows one band or many.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ViewStyle
	{
		SingleBand,
		MultiBand,
	}
}
