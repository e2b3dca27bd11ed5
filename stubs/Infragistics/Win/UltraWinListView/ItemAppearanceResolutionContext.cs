// Stand-in for the vendor control library (not its code): what an item's appearance is resolved for.
namespace Infragistics.Win.UltraWinListView
{
	public enum ItemAppearanceResolutionContext
	{
		EmbeddableEditor,
	}
}
