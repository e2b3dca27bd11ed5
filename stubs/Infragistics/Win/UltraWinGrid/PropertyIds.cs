// Stand-in for the vendor control library (not its code): ids of grid properties in change notices.
namespace Infragistics.Win.UltraWinGrid
{
	public enum PropertyIds
	{
		Appearance,
		CaptionAppearance,
		SplitterBarHorizontalAppearance,
		SplitterBarVerticalAppearance,
		ScrollbarIntersectionAppearance,
		NoDataSourceMessageAppearance,
		NoRowsInDataSourceMessageAppearance,
		NoVisibleRowsMessageAppearance,
		HeaderCheckBoxAlignment,
		HeaderCheckBoxSynchronization,
		HeaderCheckBoxVisibility,
		CheckedListSettings,
		VisiblePosition,
		ColumnChooserCaption,
		ExcludeFromColumnChooser,
		Hidden,
	}
}
