// Stand-in for the vendor control library (not its code): the color palette control.
namespace Infragistics.Win.UltraColorPalette
{
	public class UltraColorPalette : UltraControlBase
	{
		private readonly UltraPaletteInfo paletteInfo = new UltraPaletteInfo();

		public UltraPaletteInfo PaletteInfo
		{
			get { return this.paletteInfo; }
		}

		public System.Drawing.Color Color { get; set; }
		public System.Drawing.Color SecondaryColor { get; set; }

		public ColorComponents ColorComponentsResolved
		{
			get { return this.paletteInfo.ColorComponents; }
		}
	}
}
