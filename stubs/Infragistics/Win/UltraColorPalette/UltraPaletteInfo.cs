// Stand-in for the vendor control library (not its code): the settings of a color palette.
namespace Infragistics.Win.UltraColorPalette
{
	public class UltraPaletteInfo
	{
		public ColorComponents ColorComponents { get; set; }
	}
}
