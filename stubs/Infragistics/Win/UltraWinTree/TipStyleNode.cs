// Stand-in for the vendor control library (not its code): the tool tip of a node.
namespace Infragistics.Win.UltraWinTree
{
	public enum TipStyleNode
	{
		Default,
		Hide,
		UseCustomText,
	}
}
