// Stand-in for the vendor control library (not its code): the settings a menu's geometry is computed from.
using System.Drawing;

namespace Infragistics.Win.UltraWinRadialMenu.Shared
{
	internal interface IMenuSettings
	{
		SizeF CenterButtonImageSize { get; }
		Size Size { get; }
		float RotationInDegrees { get; }
		int OuterRingThickness { get; }
		int WedgeCount { get; }
		float RotationAsPercentageOfWedge { get; }
		int WedgeSpacingInDegrees { get; }
		int Version { get; }
	}
}
