// Stand-in for the vendor control library (not its code): the parts of one wedge of a radial menu.
namespace Infragistics.Win.UltraWinRadialMenu.Shared
{
	internal enum WedgeParts
	{
		Wedge,
		ToolArea,
		InnerToolArea,
		DrillDownButton,
		HighlightArc,
		ToolFocusRect,
		NumericGaugeArea,
		NumericGaugeTrack,
		NumericGaugeTrackIncludingTickMarks,
		ColorWellColor,
		ColorWellHitTest,
		ColorWellParentPreview,
	}
}
