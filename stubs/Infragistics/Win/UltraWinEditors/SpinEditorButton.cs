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
		public Infragistics.Win.SpinButtonTypes SpinButtonTypes { get; set; }
		public SpinEditorButton()
		{
		}
		public SpinEditorButton(string key)
		{
			this.Key = key;
		}

		/// <summary>Clicks one of the spin arrows: the control it belongs to raises EditorSpinButtonClick.</summary>
		public void PerformClick(SpinButtonItem item)
		{
			if (this.Owner != null)
				this.Owner.OnEditorSpinButtonClick(new SpinButtonClickEventArgs { Button = this, ButtonType = item });
		}
	}
}
