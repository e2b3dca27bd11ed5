using System;
using System.Data;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGanttView;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.TaskUI;
using Xunit;

public class TaskDialogTests
{
	private static T Field<T>(GanttView.GanttView form, string name)
	{
		return (T)typeof(GanttView.GanttView).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	private static Control Find(Control parent, Func<Control, bool> match)
	{
		foreach (Control child in parent.Controls)
		{
			if (match(child))
				return child;
			Control found = Find(child, match);
			if (found != null)
				return found;
		}
		return null;
	}

	// A double click on Meet Engineers' row selector opens the task dialog; a predecessor entered on its Predecessors page is the task's after OK.
	[Fact]
	public void DoubleClickOnARowSelector_OpensTheTaskDialog_WhoseOKSavesThePredecessors()
	{
		GanttView.GanttView form = new GanttView.GanttView();
		try
		{
			form.Show();
			UltraGanttView gantt = Field<UltraGanttView>(form, "ultraGanttView1");
			Task meet = Field<Task>(form, "_meetEngineer"), website = gantt.CalendarInfo.Tasks.SelectMany(t => t.Tasks).Single(t => t.Name == "Redesign Website");
			Assert.False(meet.Dependencies.Contains(website));
			string title = null;
			EventHandler idle = null;
			idle = (s, e) =>
			{
				TaskDialog dialog = Application.OpenForms.OfType<TaskDialog>().FirstOrDefault(f => f.Visible);
				if (dialog == null)
					return;
				Application.Idle -= idle;
				title = dialog.Text;
				UltraGrid grid = (UltraGrid)Find(dialog, c => c is UltraGrid);
				// The grid's rows give a predecessor by its row number (Redesign Website is the grid's fifth row).
				((DataTable)grid.DataSource).Rows.Add(5, "Redesign Website", TaskDependencyType.FinishToStart);
				((Button)Find(dialog, c => c.Name == "ok")).PerformClick();
			};
			Application.Idle += idle;
			// Meet Engineers is the seventh row; its selector is the grid's first few pixels.
			int rowHeight = Math.Max(20, gantt.Font.Height + 6), headerHeight = rowHeight * Math.Max(1, gantt.TimelineSettings.AdditionalIntervals.Count);
			typeof(Control).GetMethod("OnMouseDoubleClick", BindingFlags.Instance | BindingFlags.NonPublic)
				.Invoke(gantt, new object[] { new MouseEventArgs(MouseButtons.Left, 2, 5, headerHeight + 6 * rowHeight + rowHeight / 2, 0) });
			Application.Idle -= idle;

			Assert.Contains("Meet Engineers", title);
			Assert.True(meet.Dependencies.Contains(website));
		}
		finally
		{
			form.Close();
		}
	}
}
