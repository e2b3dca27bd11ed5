// Stand-in for the vendor control library (not its code): which sibling row GetSibling returns.
namespace Infragistics.Win.UltraWinGrid
{
	public enum SiblingRow
	{
		First,
		Last,
		Next,
		Previous,
	}
}
