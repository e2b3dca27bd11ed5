// Stand-in for the vendor control library (not its code): a button shown in the caption of a peek.
namespace Infragistics.Win.Peek
{
	public class PeekCaptionEditorButton : Infragistics.Win.UltraWinEditors.EditorButtonBase
	{
		public PeekCaptionEditorButton()
		{
		}

		public PeekCaptionEditorButton(string key)
		{
			this.Key = key;
		}

		public Infragistics.Win.Appearance Appearance { get; set; } = new Infragistics.Win.Appearance();
		public string Text { get; set; }
	}
}
