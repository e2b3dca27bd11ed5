// Stand-in for the vendor control library (not its code): how a tree lays out its nodes and their columns.
namespace Infragistics.Win.UltraWinTree
{
	public enum ViewStyle
	{
		Default,
		Standard,
		OutlookExpress,
		/// <summary>The nodes' cells side by side in bordered cells, with column headers over each group of sibling nodes.</summary>
		Grid,
		FreeForm,
		CrossTabView,
	}
}
