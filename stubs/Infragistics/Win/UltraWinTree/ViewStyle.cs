// Stand-in for the vendor control library (not its code): how a tree lays out its nodes and their columns.
namespace Infragistics.Win.UltraWinTree
{
	public enum ViewStyle
	{
		Default,
		Standard,
		OutlookExpress,
		FreeForm,
		CrossTabView,
	}
}
