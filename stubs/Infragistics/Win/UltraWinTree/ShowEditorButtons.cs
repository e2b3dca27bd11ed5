// Stand-in for the vendor control library (not its code): when the tree shows the buttons of a node's editor.
namespace Infragistics.Win.UltraWinTree
{
	public enum ShowEditorButtons
	{
		Default,
		Always,
		ActiveAndHotTracked,
		EditMode,
		Never,
	}
}
