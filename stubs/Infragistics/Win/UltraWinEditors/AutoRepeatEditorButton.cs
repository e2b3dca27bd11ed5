// Stand-in for the vendor control library (not its code): an editor button that repeats its click while held down (a click raises it once).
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

		/// <summary>Milliseconds before the click starts repeating, and between repeats (kept as set).</summary>
		public int InitialDelay { get; set; }
		public int Interval { get; set; }
	}
}
