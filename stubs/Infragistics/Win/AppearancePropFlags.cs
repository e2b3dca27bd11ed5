// Stand-in for the vendor control library (not its code): flags naming appearance properties (which ones to resolve, which are still unresolved).
namespace Infragistics.Win
{
	[System.Flags]
	public enum AppearancePropFlags : long
	{
		None = 0,
		BackColor = 1,
		ForeColor = 1L << 1,
		ForeColorDisabled = 1L << 2,
		ImageHAlign = 1L << 3,
		ImageVAlign = 1L << 4,
		AlphaLevel = 1L << 5,
		FontBold = 1L << 6,
		FontItalic = 1L << 7,
		FontUnderline = 1L << 8,
		FontData = FontBold | FontItalic | FontUnderline,
		BorderColor = 1L << 9,
		Image = 1L << 10,
		ForceColumnHeaderAppearance = 1L << 40,
	}
}
