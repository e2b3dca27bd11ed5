// Stand-in for the vendor control library (not its code): whether a list shows check boxes by its items.
namespace Infragistics.Win
{
	public enum CheckStyle
	{
		None,
		CheckBox,
		TriStateCheck,
	}
}
