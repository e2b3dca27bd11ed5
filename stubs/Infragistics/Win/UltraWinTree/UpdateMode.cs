// Stand-in for the vendor control library (not its code): when the tree writes cell edits to its data.
namespace Infragistics.Win.UltraWinTree
{
	public enum UpdateMode
	{
		Default
	}
}
