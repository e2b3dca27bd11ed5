// Stand-in for the vendor control library (not its code): whether a tip shows a tree cell's full text.
namespace Infragistics.Win.UltraWinTree
{
	public enum TipStyleCell
	{
		Default,
		/// <summary>A tip shows the full text of a cell that is cut off.</summary>
		Show,
		Hide,
	}
}
