// Stand-in for the vendor control library (not its code): actions a tree performs on request.
namespace Infragistics.Win.UltraWinTree
{
	public enum UltraTreeAction
	{
		BeginEdit,
		EndEdit,
	}
}
