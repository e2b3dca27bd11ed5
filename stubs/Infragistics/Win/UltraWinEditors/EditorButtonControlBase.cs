// Stand-in for the vendor control library (not its code): what the editor controls with editor buttons have in common.
// The stand-in editors derive from different WinForms controls (text box, combo box, date picker, numeric up-down),
// so here it is an interface those controls implement rather than their common base class.
namespace Infragistics.Win.UltraWinEditors
{
	public interface EditorButtonControlBase
	{
		EditorButtonsCollection ButtonsLeft { get; }
		EditorButtonsCollection ButtonsRight { get; }
		DefaultableBoolean UseOsThemes { get; set; }
		event UIElementEventHandler MouseEnterElement;
		event UIElementEventHandler MouseLeaveElement;
	}
}
