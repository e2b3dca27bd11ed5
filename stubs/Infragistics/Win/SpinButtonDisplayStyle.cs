// Stand-in for the vendor control library (not its code): the SpinButtonDisplayStyle enumeration (where a masked editor shows its spin buttons).
namespace Infragistics.Win
{
	public enum SpinButtonDisplayStyle
	{
		None,
		OnLeft,
		OnRight
	}
}
