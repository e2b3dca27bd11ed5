// Stand-in for the vendor control library (not its code): whether list view items show a check box.
namespace Infragistics.Win.UltraWinListView
{
	public enum CheckBoxStyle
	{
		None,
		CheckBox,
		TriStateCheckBox
	}
}
