// Stand-in for the vendor control library (not its code): how a color palette lays out its colors (the sample's combo lists these).
namespace Infragistics.Win.UltraColorPalette
{
	public enum ColorPaletteViewStyle
	{
		Default,
		Standard,
		Compact,
	}
}
