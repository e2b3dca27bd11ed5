// Stand-in for the vendor control library (not its code): how a tile image is scaled.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum ImageScaling
	{
		FillWhenLarger,
		Fill,
		No,
		Default,
		Expanded,
		Automatic,
		Full,
		Proportion,
	}
}
