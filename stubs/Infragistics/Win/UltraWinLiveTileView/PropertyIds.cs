// Stand-in for the vendor control library (not its code): ids of the tile view's properties in change notices.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum PropertyIds
	{
		None,
		AllResolutions,
		ApplicationBarButtonFontSize,
		Block,
		CultureSpecificViews,
		DefaultView,
		GroupAreaMargin,
		GroupFontSize,
		GroupSpacing,
		GroupTextPadding,
		Heading,
		KeyedObjectTag,
		LargeFrames,
		MediumFrames,
		Metrics,
		Normal,
		ResolutionScale,
		Scale100Percent,
		Scale140Percent,
		Scale180Percent,
		Scale80Percent,
		Small,
		TileFontSizes,
		TileSizeSmall,
		TileSpacing,
		WideFrames,
	}
}
