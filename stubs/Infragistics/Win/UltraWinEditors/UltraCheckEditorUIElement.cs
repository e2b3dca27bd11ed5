// Stand-in for the vendor control library (not its code): the element that covers a check editor.
namespace Infragistics.Win.UltraWinEditors
{
	public class UltraCheckEditorUIElement : ControlUIElementBase
	{
		public UltraCheckEditorUIElement(UltraCheckEditor checkEditor)
			: base(checkEditor, checkEditor, false)
		{
		}
	}
}
