// Stand-in for the vendor control library (not its code): the settings of a color palette.
namespace Infragistics.Win.UltraColorPalette
{
	public class UltraPaletteInfo
	{
		public ColorComponents ColorComponents { get; set; }
		public ColorPaletteViewStyle ViewStyle { get; set; }
		public ColorGrabberZoomAreaLocation ColorGrabberZoomAreaLocation { get; set; }
		public DefaultableBoolean AllowAlpha { get; set; }
		public DefaultableBoolean ShowColorGrabber { get; set; }
		public DefaultableBoolean ShowCustomColors { get; set; }
		public DefaultableBoolean ShowOptionsButton { get; set; }
		public DefaultableBoolean ShowSecondaryColor { get; set; }
		public DefaultableBoolean ShowSwapButton { get; set; }
	}
}
