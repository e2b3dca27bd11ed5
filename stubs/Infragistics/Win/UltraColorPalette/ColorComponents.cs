// Stand-in for the vendor control library (not its code): the color space a color palette edits in.
namespace Infragistics.Win.UltraColorPalette
{
	public enum ColorComponents
	{
		RGB,
		HSL,
		CMYK,
	}
}
