// Stand-in for the vendor control library (not its code): the ids of the editor controls' properties in their PropertyChanged notices.
namespace Infragistics.Win.UltraWinEditors
{
	public enum PropertyID
	{
		CheckedListSettings,
		CheckBoxStyle,
		CheckedListSettingsCheckBoxAlignment,
		CheckBoxAlignment = CheckedListSettingsCheckBoxAlignment
	}
}
