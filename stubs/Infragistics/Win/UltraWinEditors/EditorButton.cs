// Stand-in for the vendor control library (not its code): a push button an editor shows beside its text.
namespace Infragistics.Win.UltraWinEditors
{
	public class EditorButton : EditorButtonBase
	{
		public UIElementButtonStyle ButtonStyle { get; set; }
		public Appearance Appearance { get; set; }
		public int Width { get; set; }
		/// <summary>The caption the button shows (a drop-down button with none shows an arrow).</summary>
		public string Text { get; set; }
		public EditorButton()
		{
		}
		public EditorButton(string key)
		{
			this.Key = key;
		}

		/// <summary>Clicks the button: the control it belongs to raises EditorButtonClick.</summary>
		public virtual void PerformClick()
		{
			if (this.Owner != null)
				this.Owner.OnEditorButtonClick(new EditorButtonEventArgs { Button = this });
		}
	}
}
