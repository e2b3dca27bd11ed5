// Stand-in for the vendor control library (not its code): the ButtonAlignment enumeration (which side of an editor its buttons sit on).
namespace Infragistics.Win
{
	public enum ButtonAlignment
	{
		Left,
		Right
	}
}
