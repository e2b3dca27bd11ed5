// Stand-in for the vendor control library (not its code): how the items of a gallery show their image and text.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum ItemStyle
	{
		Default,
		ImageOnly,
		TextOnlyAlways,
		MenuCommand
	}
}
