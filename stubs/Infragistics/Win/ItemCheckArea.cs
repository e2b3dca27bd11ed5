// Stand-in for the vendor control library (not its code): which part of a list item toggles its check box.
namespace Infragistics.Win
{
	public enum ItemCheckArea
	{
		Item,
		Default,
		CheckBox,
	}
}
