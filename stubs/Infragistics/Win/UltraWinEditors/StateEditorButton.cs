// Stand-in for the vendor control library (not its code): an editor button that is checked or not; a click toggles it.
namespace Infragistics.Win.UltraWinEditors
{
	public class StateEditorButton : EditorButton
	{
		public StateEditorButton()
		{
		}

		public StateEditorButton(string key) : base(key)
		{
		}

		public bool Checked { get; set; }

		/// <summary>Checked as a check state (Indeterminate counts as unchecked).</summary>
		public System.Windows.Forms.CheckState CheckState
		{
			get { return this.Checked ? System.Windows.Forms.CheckState.Checked : System.Windows.Forms.CheckState.Unchecked; }
			set { this.Checked = value == System.Windows.Forms.CheckState.Checked; }
		}

		/// <summary>Toggles Checked, then raises the control's EditorButtonClick.</summary>
		public override void PerformClick()
		{
			this.Checked = !this.Checked;
			base.PerformClick();
		}
	}
}
