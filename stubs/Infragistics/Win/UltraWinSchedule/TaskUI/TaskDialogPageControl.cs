// Stand-in for the vendor control library (not its code): base of the task dialog's pages: the dialog, its task and project, the task's settings; ShowError shows the message in a box.
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule.TaskUI
{
	public class TaskDialogPageControl : UserControl
	{
		internal TaskDialog TaskDialog { get; private set; }

		internal Task CurrentTask
		{
			get { return this.TaskDialog == null ? null : this.TaskDialog.CurrentTask; }
		}

		internal Project Project
		{
			get { return this.CurrentTask == null ? null : this.CurrentTask.Project; }
		}

		internal bool IsTaskSettingsEnabled { get; set; } = true;

		internal TaskSettingsResolved CurrentTaskResolvedTaskSettings { get; set; } = new TaskSettingsResolved();

		/// <summary>The last message passed to ShowError.</summary>
		internal string LastErrorMessage { get; private set; }

		internal virtual void InitDialog(TaskDialog dialog)
		{
			this.TaskDialog = dialog;
		}

		internal virtual bool UpdateTask(out Exception exception)
		{
			exception = null;
			return true;
		}

		/// <summary>Shows the message in a box titled as the dialog (and keeps it as the last message).</summary>
		internal void ShowError(string message)
		{
			this.LastErrorMessage = message;
			MessageBox.Show(this, message, this.TaskDialog == null ? string.Empty : this.TaskDialog.Text, MessageBoxButtons.OK, MessageBoxIcon.Error);
		}
	}
}
