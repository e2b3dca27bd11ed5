// Stand-in for the vendor control library (not its code): the ids of a combo list's check box settings.
namespace Infragistics.Win
{
	public enum EditorCheckedListSettingsPropIds
	{
		CheckBoxStyle,
		EditorValueSource,
		ItemCheckArea,
		ListSeparator
	}
}
