// Stand-in for the vendor control library (not its code): the built-in animations an animation control can play.
namespace Infragistics.Win.Misc.CommonControls
{
	public enum AnimationType
	{
		None,
		DiamondRipplesClosed
	}
}
