// Stand-in for the vendor control library (not its code): which edge of a combo a drop-down list lines up with.
namespace Infragistics.Win
{
	public enum DropDownListAlignment
	{
		Default,
		Left,
		Right
	}
}
