// Stand-in for the vendor control library (not its code): where a node goes relative to another node.
namespace Infragistics.Win.UltraWinTree
{
	public enum NodePosition
	{
		First,
		Last,
		Next,
		Previous,
	}
}
