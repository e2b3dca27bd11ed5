// Stand-in for the vendor control library (not its code): an editor button with two spin arrows.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class SpinEditorButton : EditorButtonBase
	{
		/// <summary>Milliseconds between repeated spins while an arrow is held down.</summary>
		public int Interval { get; set; }
		public Orientation Orientation { get; set; }
		public bool AccelerationEnabled { get; set; }
		public int AccelerationThreshold { get; set; }
		public SpinButtonTypes SpinButtonType { get; set; }
	}
}
