// Stand-in for the vendor control library (not its code): a push button an editor shows beside its text.
namespace Infragistics.Win.UltraWinEditors
{
	public class EditorButton : EditorButtonBase
	{
		public UIElementButtonStyle ButtonStyle { get; set; }
		public Appearance Appearance { get; set; }
		public int Width { get; set; }
	}
}
