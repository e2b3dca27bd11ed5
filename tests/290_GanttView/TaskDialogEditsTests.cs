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

// The task dialog's Cancel leaves the task as it was, the chosen dependency type places the task, and an unknown row number is
// shown at once with the cell open for typing again.
public class TaskDialogEditsTests
{
	private static T Field<T>(GanttView.GanttView form, string name)
	{
		return (T)typeof(GanttView.GanttView).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	private static T Find<T>(Control parent, Func<T, bool> match) where T : Control
	{
		foreach (Control child in parent.Controls)
		{
			if (child is T && match((T)child))
				return (T)child;
			T found = Find(child, match);
			if (found != null)
				return found;
		}
		return null;
	}

	/// <summary>Double-clicks the row selector of the grid's row (1-based), and on the dialog types the row number in a new predecessor row
	/// and moves to its Task Name cell, then does the rest.</summary>
	private static void OnTaskDialog(GanttView.GanttView form, int row, int predecessor, Action<TaskDialog, UltraGrid, UltraGridRow> rest)
	{
		UltraGanttView gantt = Field<UltraGanttView>(form, "ultraGanttView1");
		EventHandler idle = null;
		idle = (s, e) =>
		{
			TaskDialog dialog = Application.OpenForms.OfType<TaskDialog>().FirstOrDefault(f => f.Visible);
			if (dialog == null)
				return;
			Application.Idle -= idle;
			UltraGrid grid = Find<UltraGrid>(dialog, c => true);
			((DataTable)grid.DataSource).Rows.Add();
			UltraGridRow added = grid.Rows.Last();
			grid.ActiveCell = added.Cells["Row Number"];
			added.Cells["Row Number"].Value = predecessor;
			grid.ActiveCell = added.Cells["Task Name"];
			rest(dialog, grid, added);
		};
		Application.Idle += idle;
		int rowHeight = Math.Max(20, gantt.Font.Height + 6), headerHeight = rowHeight * Math.Max(1, gantt.TimelineSettings.AdditionalIntervals.Count);
		typeof(Control).GetMethod("OnMouseDoubleClick", BindingFlags.Instance | BindingFlags.NonPublic)
			.Invoke(gantt, new object[] { new MouseEventArgs(MouseButtons.Left, 2, 5, headerHeight + (row - 1) * rowHeight + rowHeight / 2, 0) });
		Application.Idle -= idle;
	}

	// Spec Review (row 8) given Assemble Team (row 3) as predecessor, then Cancel: it starts where it did, with no link.
	[Fact]
	public void Cancel_LeavesTheTaskWhereItWas()
	{
		GanttView.GanttView form = new GanttView.GanttView();
		try
		{
			form.Show();
			Task spec = Field<Task>(form, "_specReview");
			DateTime start = spec.StartDateTime;
			OnTaskDialog(form, 8, 3, (dialog, grid, row) => Find<Button>(dialog, b => b.Name == "cancel").PerformClick());

			Assert.Equal(start, spec.StartDateTime);
			Assert.Equal(0, spec.Dependencies.Count);
		}
		finally
		{
			form.Close();
		}
	}

	// Meet Engineers (row 7) given Assemble Team (row 3) as FinishToFinish predecessor: on OK it ends where Assemble Team ends.
	[Fact]
	public void FinishToFinish_EndsTheTaskWithItsPredecessor()
	{
		GanttView.GanttView form = new GanttView.GanttView();
		try
		{
			form.Show();
			Task meet = Field<Task>(form, "_meetEngineer"), team = Field<Task>(form, "_teamTask");
			OnTaskDialog(form, 7, 3, (dialog, grid, row) =>
			{
				row.Cells["Task Dependency Type"].Value = TaskDependencyType.FinishToFinish;
				Find<Button>(dialog, b => b.Name == "ok").PerformClick();
			});

			Assert.Equal(TaskDependencyType.FinishToFinish, meet.Dependencies.Single(d => d.Predecessor == team).DependencyType);
			Assert.Equal(team.EndDateTime, meet.EndDateTime);
		}
		finally
		{
			form.Close();
		}
	}

	// Row number 99 (no task has it): a message box over the dialog says so at once, and the cell's editor takes a new number (2, Budget).
	[Fact]
	public void AnUnknownRowNumber_IsShownAtOnce_AndTheCellTakesTypingAgain()
	{
		GanttView.GanttView form = new GanttView.GanttView();
		System.Collections.Generic.List<string> titles = new System.Collections.Generic.List<string>();
		string name = null;
		// A timer answers the box, which opens while the dialog's steps run in an Idle handler.
		Timer timer = new Timer { Interval = 50 };
		timer.Tick += (s, e) =>
		{
			Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm" && f.Visible);
			if (box == null)
				return;
			titles.Add(box.Text);
			box.Controls.OfType<Button>().First().PerformClick();
		};
		try
		{
			form.Show();
			timer.Start();
			OnTaskDialog(form, 8, 99, (dialog, grid, row) =>
			{
				Find<TextBox>(grid, t => true).Text = "2";
				grid.PerformAction(UltraGridAction.ExitEditMode);
				grid.ActiveCell = row.Cells["Task Name"];
				name = row.Cells["Task Name"].Text;
				Find<Button>(dialog, b => b.Name == "cancel").PerformClick();
			});

			Assert.Equal(new[] { "Task Information: Spec Review" }, titles);
			Assert.Equal("Budget", name);
		}
		finally
		{
			timer.Dispose();
			form.Close();
		}
	}
}
