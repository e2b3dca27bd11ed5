// Stand-in for the vendor control library (not its code): where a color palette shows the color grabber's zoomed area (the sample's combo lists these).
namespace Infragistics.Win.UltraColorPalette
{
	public enum ColorGrabberZoomAreaLocation
	{
		Default,
		TopLeft,
		TopRight,
		BottomLeft,
		BottomRight,
	}
}
