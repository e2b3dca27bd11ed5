// Stand-in for the vendor control library (not its code): the direction a desktop alert window scrolls in or out.
namespace Infragistics.Win.Misc
{
	public enum AnimationScrollDirection
	{
		Default,
		TopLeftToBottomRight,
	}
}
