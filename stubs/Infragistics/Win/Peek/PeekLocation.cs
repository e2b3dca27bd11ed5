// Stand-in for the vendor control library (not its code): where a peek popup opens relative to the point or element it is shown at.
namespace Infragistics.Win.Peek
{
	public enum PeekLocation
	{
		Default,
		AboveItem,
		BelowItem,
		LeftOfItem,
		RightOfItem
	}
}
