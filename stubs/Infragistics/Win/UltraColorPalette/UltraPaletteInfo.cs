// Stand-in for the vendor control library (not its code): the settings of a color palette; a change repaints the palette.
namespace Infragistics.Win.UltraColorPalette
{
	public class UltraPaletteInfo
	{
		private ColorComponents colorComponents;
		private ColorPaletteViewStyle viewStyle;
		private ColorGrabberZoomAreaLocation zoomAreaLocation;
		private DefaultableBoolean allowAlpha, showColorGrabber, showCustomColors, showOptionsButton, showSecondaryColor, showSwapButton;

		// The palette that shows these settings.
		internal System.Windows.Forms.Control Owner;

		public ColorComponents ColorComponents { get { return this.colorComponents; } set { this.Set(ref this.colorComponents, value); } }
		public ColorPaletteViewStyle ViewStyle { get { return this.viewStyle; } set { this.Set(ref this.viewStyle, value); } }
		public ColorGrabberZoomAreaLocation ColorGrabberZoomAreaLocation { get { return this.zoomAreaLocation; } set { this.Set(ref this.zoomAreaLocation, value); } }
		public DefaultableBoolean AllowAlpha { get { return this.allowAlpha; } set { this.Set(ref this.allowAlpha, value); } }
		public DefaultableBoolean ShowColorGrabber { get { return this.showColorGrabber; } set { this.Set(ref this.showColorGrabber, value); } }
		public DefaultableBoolean ShowCustomColors { get { return this.showCustomColors; } set { this.Set(ref this.showCustomColors, value); } }
		public DefaultableBoolean ShowOptionsButton { get { return this.showOptionsButton; } set { this.Set(ref this.showOptionsButton, value); } }
		public DefaultableBoolean ShowSecondaryColor { get { return this.showSecondaryColor; } set { this.Set(ref this.showSecondaryColor, value); } }
		public DefaultableBoolean ShowSwapButton { get { return this.showSwapButton; } set { this.Set(ref this.showSwapButton, value); } }

		private void Set<T>(ref T field, T value)
		{
			field = value;
			if (this.Owner != null)
				this.Owner.Invalidate();
		}
	}
}
