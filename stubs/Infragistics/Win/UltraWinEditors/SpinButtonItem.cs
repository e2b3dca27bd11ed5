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
		SpinUp,
		SpinDown,
		Next,
		Previous
	}
}
