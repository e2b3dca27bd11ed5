// Stand-in for the vendor control library (not its code): where a combo editor takes its value from.
namespace Infragistics.Win
{
	public enum EditorWithComboValueSource
	{
		CheckedItems,
		Default,
		SelectedItem,
	}
}
