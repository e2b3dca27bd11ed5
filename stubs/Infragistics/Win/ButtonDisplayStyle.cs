// Stand-in for the vendor control library (not its code): when an editor shows its buttons.
namespace Infragistics.Win
{
	public enum ButtonDisplayStyle
	{
		Always,
		OnMouseEnter,
		Never
	}
}
