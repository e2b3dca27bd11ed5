// Stand-in for the vendor control library (not its code): the parts of a radial menu's shape.
namespace Infragistics.Win.UltraWinRadialMenu.Shared
{
	internal enum MenuParts
	{
		Menu,
		OuterRing,
		InnerRing,
		CenterButton,
		CenterButtonInnerBorder,
	}
}
