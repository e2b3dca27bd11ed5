// Stand-in for the vendor control library (not its code): the dialog that edits a task; holds the task being edited and shows its
// Predecessors page (304's TaskDialogPredecessorsPage) on a tab, with OK (the page's UpdateTask writes the task's dependencies; a
// failure is shown and the dialog stays open) and Cancel (the tasks are left as they were).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule.TaskUI
{
	public class TaskDialog : Form
	{
		private readonly TaskDialogPredecessorsPage predecessorsPage = new TaskDialogPredecessorsPage { Name = "predecessorsPage" };

		/// <summary>The start of each task as the dialog found it (the page tries each predecessor typed on the live task, which moves it and its successors).</summary>
		private readonly Dictionary<Task, DateTime> starts = new Dictionary<Task, DateTime>();

		public TaskDialog()
		{
			TabControl tabs = new TabControl { Name = "tabs", Dock = DockStyle.Fill };
			TabPage predecessors = new TabPage("Predecessors") { Name = "predecessors" };
			predecessors.Controls.Add(this.predecessorsPage);
			tabs.TabPages.Add(predecessors);
			FlowLayoutPanel buttons = new FlowLayoutPanel { Name = "buttons", Dock = DockStyle.Bottom, Height = 36, FlowDirection = FlowDirection.RightToLeft, Padding = new Padding(4) };
			Button ok = new Button { Name = "ok", Text = "OK", Size = new Size(75, 23) };
			Button cancel = new Button { Name = "cancel", Text = "Cancel", Size = new Size(75, 23), DialogResult = DialogResult.Cancel };
			ok.Click += (sender, e) =>
			{
				Exception exception;
				// The tasks start where they were, so that the dependencies saved place the task by their types.
				this.RestoreStarts();
				if (this.predecessorsPage.UpdateTask(out exception))
					this.DialogResult = DialogResult.OK;
				else if (exception != null)
					MessageBox.Show(this, exception.Message, this.Text);
			};
			buttons.Controls.AddRange(new Control[] { cancel, ok });
			this.Controls.Add(tabs);
			this.Controls.Add(buttons);
			this.CancelButton = cancel;
			this.ClientSize = new Size(650, 330);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = this.MinimizeBox = this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
		}

		/// <summary>The task the dialog edits.</summary>
		public Task CurrentTask { get; set; }

		/// <summary>The task as it was before the dialog (null for a new task).</summary>
		public Task ExistingTask { get; set; }

		public CalendarInfo CalendarInfo { get; set; }

		/// <summary>On showing, the dialog is titled by its task, the page reads the task's predecessors and the dialog grows to the page (as scaled to the font).</summary>
		protected override void OnLoad(EventArgs e)
		{
			base.OnLoad(e);
			this.Text = "Task Information: " + (this.CurrentTask == null ? string.Empty : this.CurrentTask.Name);
			if (this.CurrentTask != null)
				this.RememberStarts(new[] { this.CurrentTask });
			if (this.CalendarInfo != null)
				this.RememberStarts(this.CalendarInfo.Tasks);
			this.predecessorsPage.InitDialog(this);
			Size page = this.predecessorsPage.Parent.ClientSize;
			this.ClientSize += new Size(Math.Max(0, this.predecessorsPage.Right + 8 - page.Width), Math.Max(0, this.predecessorsPage.Bottom + 8 - page.Height));
		}

		/// <summary>Closed other than by OK, the tasks start where they were.</summary>
		protected override void OnFormClosed(FormClosedEventArgs e)
		{
			base.OnFormClosed(e);
			if (this.DialogResult != DialogResult.OK)
				this.RestoreStarts();
		}

		private void RememberStarts(IEnumerable<Task> tasks)
		{
			foreach (Task task in tasks)
			{
				if (!task.IsSummary)
					this.starts[task] = task.StartDateTime;
				this.RememberStarts(task.Tasks);
			}
		}

		private void RestoreStarts()
		{
			foreach (KeyValuePair<Task, DateTime> start in this.starts)
				start.Key.StartDateTime = start.Value;
		}
	}
}
