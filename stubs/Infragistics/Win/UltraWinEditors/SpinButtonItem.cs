// Stand-in for the vendor control library (not its code): which spin button of an editor was clicked.
namespace Infragistics.Win.UltraWinEditors
{
	public enum SpinButtonItem
	{
		NextItem,
		PreviousItem,
		First,
		Last,
		NextPage,
		PreviousPage,
		// The up arrow steps to the next item and the down arrow to the previous one, whichever name the caller uses.
		SpinUp = NextItem,
		SpinDown = PreviousItem,
		Next = NextItem,
		Previous = PreviousItem
	}
}
