// Stand-in for the vendor control library (not its code): the colour picker's editor, an editor whose drop-down offers colours.
namespace Infragistics.Win
{
	public class ColorPickerEditor : EditorWithCombo
	{
	}
}
