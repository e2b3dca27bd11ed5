// Stand-in for the vendor control library (not its code): the arguments of the event raised when a button in a peek's caption is clicked; ClosePeek (true by default) closes the peek afterwards.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class PeekButtonClickedEventArgs : System.EventArgs
	{
		public PeekButtonClickedEventArgs(NavBarItem item, Infragistics.Win.UltraWinEditors.EditorButtonBase editorButton)
		{
			this.Item = item;
			this.EditorButton = editorButton;
		}

		public NavBarItem Item { get; private set; }
		public Infragistics.Win.UltraWinEditors.EditorButtonBase EditorButton { get; private set; }
		public bool ClosePeek { get; set; } = true;
	}
}
