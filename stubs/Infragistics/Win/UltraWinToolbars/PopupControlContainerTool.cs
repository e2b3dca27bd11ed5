// Stand-in for the vendor control library (not its code): a tool that drops down a control of the form (named by ControlName) until ClosePopup.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	public class PopupControlContainerTool : PopupToolBase
	{
		public bool AllowTearaway { get; set; }
		private ToolStripDropDown dropDown;

		public PopupControlContainerTool(string key) : base(key)
		{
		}

		public string ControlName { get; set; }
		public Control Control { get; set; }

		/// <summary>True while the control is dropped down.</summary>
		public bool IsOpen
		{
			get { return this.dropDown != null && this.dropDown.Visible; }
		}

		/// <summary>Drops the control down at the point (screen coordinates).</summary>
		internal void ShowPopup(Control control, Point location)
		{
			if (control == null)
				return;
			this.ClosePopup();
			// Closed, the control goes back (hidden) where it was, so that the tool finds it by name again.
			Control home = control.Parent;
			control.Visible = true;
			this.dropDown = new ToolStripDropDown();
			this.dropDown.Items.Add(new ToolStripControlHost(control));
			this.dropDown.Closed += (sender, e) =>
			{
				control.Visible = false;
				if (home != null && !home.IsDisposed)
					home.Controls.Add(control);
			};
			this.dropDown.Show(location);
		}

		public void ClosePopup()
		{
			if (this.dropDown != null)
				this.dropDown.Close();
		}
	}
}
