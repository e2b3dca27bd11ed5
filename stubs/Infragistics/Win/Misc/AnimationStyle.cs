// Stand-in for the vendor control library (not its code): how a desktop alert window appears or closes.
namespace Infragistics.Win.Misc
{
	public enum AnimationStyle
	{
		None,
		Fade,
		Scroll,
	}
}
