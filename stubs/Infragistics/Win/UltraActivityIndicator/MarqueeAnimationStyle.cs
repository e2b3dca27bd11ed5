// Stand-in for the vendor control library (not its code): the MarqueeAnimationStyle enumeration (how the marquee marker moves).
namespace Infragistics.Win.UltraActivityIndicator
{
	public enum MarqueeAnimationStyle
	{
		Across,
		Bounce
	}
}
