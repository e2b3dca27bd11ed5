using System;
using System.Windows.Forms;

namespace SamplesBrowser
{
    public partial class frmMain : System.Windows.Forms.Form
    {
		#region Event Handlers

		private void LaunchSampleTimer_Tick(object sender, System.EventArgs e)
		{
			// Stop polling when no process is awaited, it has exited, or it has started: its main window
			// exists (MainWindowHandle stays zero until then; Mono reports none for another process, so
			// there a running process counts as started).
			if (this.processAwaitingLaunch == null || this.processAwaitingLaunch.HasExited || this.processAwaitingLaunch.MainWindowHandle != IntPtr.Zero || Type.GetType("Mono.Runtime") != null)
				this.StopLaunchSampleTimer();
		}

		private void pnlSamplePreview_Resize(object sender, System.EventArgs e)
		{
			this.VerifySamplePreviewPanelLayout();
		}

		private void frmMain_Shown(object sender, System.EventArgs e)
		{
			// Call the Samples Browser validation method
			Validation.ValidationManager.ValidationComplete();
		}

		#endregion Event Handlers

		#region Dispose

		protected override void Dispose( bool disposing )
		{
			// Clean up any resources being used
			if( disposing && components != null)
				components.Dispose();

			// Runs whether or not disposing, so the base form still releases its own resources.
			base.Dispose( disposing );
		}

		#endregion Dispose
	}
}
