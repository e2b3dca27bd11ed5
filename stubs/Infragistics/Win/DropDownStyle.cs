// Stand-in for the vendor control library (not its code): whether an editor's text can be typed or only picked from its list.
namespace Infragistics.Win
{
	public enum DropDownStyle
	{
		Default,
		DropDown,
		DropDownList
	}
}
