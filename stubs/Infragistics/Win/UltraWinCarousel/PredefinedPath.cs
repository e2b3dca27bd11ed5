// Stand-in for the vendor control library (not its code): the paths a carousel offers ready-made.
namespace Infragistics.Win.UltraWinCarousel
{
	public enum PredefinedPath
	{
		Ellipse,
		EllipseTop,
		EllipseBottom
	}
}
