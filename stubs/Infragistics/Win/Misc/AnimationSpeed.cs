// Stand-in for the vendor control library (not its code): how fast a desktop alert window animates.
namespace Infragistics.Win.Misc
{
	public enum AnimationSpeed
	{
		Default,
		Slow,
		Medium,
		Fast,
	}
}
