// Stand-in for the vendor control library (not its code): an editor button that repeats its click while held down (EditorButtonStrip repeats it).
namespace Infragistics.Win.UltraWinEditors
{
	public class AutoRepeatEditorButton : EditorButton
	{
		public AutoRepeatEditorButton()
		{
		}

		public AutoRepeatEditorButton(string key) : base(key)
		{
		}

		/// <summary>Milliseconds before the click starts repeating, and between repeats.</summary>
		public int InitialDelay { get; set; } = 500;
		public int Interval { get; set; } = 100;
	}
}
