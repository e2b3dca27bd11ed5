// Stand-in for the vendor control library (not its code): the resize handle of a drop-down list.
namespace Infragistics.Win
{
	public enum DropDownResizeHandleStyle
	{
		Default,
		None,
		VerticalResize,
		DiagonalResize,
		True,
	}
}
