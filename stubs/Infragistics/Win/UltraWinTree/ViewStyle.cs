// Stand-in for the vendor control library (not its code): how a tree lays out its nodes and their columns.
namespace Infragistics.Win.UltraWinTree
{
	public enum ViewStyle
	{
		Default,
		Standard,
		OutlookExpress,
		/// <summary>Shown with the nodes' columns as the OutlookExpress style shows them.</summary>
		Grid,
		FreeForm,
		CrossTabView,
	}
}
