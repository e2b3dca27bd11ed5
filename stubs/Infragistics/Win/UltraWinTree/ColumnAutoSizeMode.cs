// Stand-in for the vendor control library (not its code): which nodes a tree column's auto size measures.
namespace Infragistics.Win.UltraWinTree
{
	public enum ColumnAutoSizeMode
	{
		Default,
		VisibleNodes,
		AllNodes,
		Header,
	}
}
