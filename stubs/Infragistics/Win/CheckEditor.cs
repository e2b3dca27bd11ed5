// Stand-in for the vendor control library (not its code): an editor showing a value as a check box.
namespace Infragistics.Win
{
	public class CheckEditor : ToggleEditorBase
	{
	}
}
