/*
 * Checks the Gantt sample form, which Run shows before passing the form and its Gantt view to each
 * test. Check and Field set the form's private editors by name; each setting must change the
 * matching Gantt setting or task data, and clearing it must restore the default. Bar reads a
 * task's laid-out bar through a non-public method, and Mouse calls the protected mouse handlers.
 * These let the tests check painted pixels and drag a bar without real input.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGanttView;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.TaskUI;
using Xunit;

public class GanttViewTests
{
	private static T Field<T>(GanttView.GanttView form, string name)
	{
		return (T)typeof(GanttView.GanttView).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	/// <summary>
	/// Unlike the filter form's runner, there is no DoEvents after Show, so any test that needs
	/// painting calls Refresh or DrawToBitmap itself.
	/// </summary>
	private static void Run(Action<GanttView.GanttView, UltraGanttView> test)
	{
		GanttView.GanttView form = new GanttView.GanttView();
		try
		{
			form.Show();
			test(form, Field<UltraGanttView>(form, "ultraGanttView1"));
		}
		finally
		{
			form.Close();
		}
	}

	/// <summary>
	/// Setting Checked runs the editor's change handler at once, so the Gantt state can be asserted
	/// straight after.
	/// </summary>
	private static void Check(GanttView.GanttView form, string name, bool value)
	{
		Field<UltraCheckEditor>(form, name).Checked = value;
	}

	[Fact]
	public void Load_CreatesTheProjectAndItsTaskTree()
	{
		Run((form, gantt) =>
		{
			// The project name is asserted exactly as Load sets it; the two root tasks, and the
			// two tasks under Visual Design's second child, pin the tree's shape.
			Assert.Equal("QuartlerlyProject", gantt.Project.Name);
			Task[] roots = gantt.CalendarInfo.Tasks.Cast<Task>().ToArray();
			Assert.Equal(new[] { "Requirements", "Visual Design" }, roots.Select(t => t.Name).ToArray());
			Assert.Equal(2, roots[1].Tasks[1].Tasks.Count);
			Assert.Equal(10, gantt.TimelineSettings.BarSettings.BarHeight);
			Assert.Equal("dddd", gantt.TimelineSettings.AdditionalIntervals[0].HeaderTextFormat);
			Assert.Equal(DefaultableBoolean.True, gantt.GridSettings.ColumnSettings[TaskField.Deadline].Visible);
		});
	}

	[Fact]
	public void TaskCheckBoxes_AddAndRemoveTheirTaskData()
	{
		Run((form, gantt) =>
		{
			// Budget and Assemble Team are Requirements' first two tasks, and Mock Up is Visual
			// Design's second.
			Task budget = gantt.CalendarInfo.Tasks[0].Tasks[0];
			Task team = gantt.CalendarInfo.Tasks[0].Tasks[1];
			Task mockUp = gantt.CalendarInfo.Tasks[1].Tasks[1];
			// Each checkbox is first turned on, to add its data: four owners, two dependencies for
			// Mock Up, a StartNoLaterThan constraint, 85 percent, a milestone, and a deadline a
			// week out.
			Check(form, "chkResources", true);
			Assert.Equal(4, gantt.CalendarInfo.Owners.Count);
			Assert.Equal("Philips", budget.Resources[0].Name);
			Check(form, "chkDependences", true);
			Assert.Equal(2, mockUp.Dependencies.Count);
			Check(form, "chkConstraint", true);
			Assert.Equal(TaskConstraint.StartNoLaterThan, budget.Constraint);
			Check(form, "chkPercentComplete", true);
			Assert.Equal(85f, budget.PercentComplete);
			Check(form, "chkMilestone", true);
			Assert.True(team.Milestone);
			Check(form, "chkDeadline", true);
			Assert.Equal(DateTime.Today.AddDays(7), mockUp.Tasks[1].Deadline);

			// The same checkboxes are then cleared in the same order, and each must return its
			// field to the default: no owners or links, AsSoonAsPossible, 0 percent, no milestone,
			// and DateTime.MinValue.
			Check(form, "chkResources", false);
			Assert.Equal(0, gantt.CalendarInfo.Owners.Count);
			Check(form, "chkDependences", false);
			Assert.Equal(0, mockUp.Dependencies.Count);
			Check(form, "chkConstraint", false);
			Assert.Equal(TaskConstraint.AsSoonAsPossible, budget.Constraint);
			Check(form, "chkPercentComplete", false);
			Assert.Equal(0f, budget.PercentComplete);
			Check(form, "chkMilestone", false);
			Assert.False(team.Milestone);
			Check(form, "chkDeadline", false);
			Assert.Equal(DateTime.MinValue, mockUp.Tasks[1].Deadline);
		});
	}

	[Fact]
	public void ExpandCheckBox_CollapsesAndExpandsEveryTask()
	{
		Run((form, gantt) =>
		{
			Check(form, "chkExpandCollapseTasks", false);
			// Mock Up is checked because it has tasks of its own, so its Expanded flag follows the
			// checkbox.
			Assert.False(gantt.CalendarInfo.Tasks[1].Tasks[1].Expanded);
			Check(form, "chkExpandCollapseTasks", true);
			Assert.True(gantt.CalendarInfo.Tasks[1].Tasks[1].Expanded);
		});
	}

	[Fact]
	public void DisableEditingBoxes_LockTheirTaskFields()
	{
		Run((form, gantt) =>
		{
			// The checkbox names are used as the form declares them; each one sets its AllowEdit
			// setting to False rather than to Default.
			Check(form, "chkDisableDeadling", true);
			Check(form, "chkDisableDuration", true);
			Check(form, "chkDisablePercentComplete", true);
			Check(form, "chkStartDateTime", true);
			Check(form, "chkDisableAllTasks", true);
			GanttViewTaskSettings settings = gantt.TaskSettings;
			Assert.Equal(DefaultableBoolean.False, settings.AllowEditDeadline);
			Assert.Equal(DefaultableBoolean.False, settings.AllowEditDuration);
			Assert.Equal(DefaultableBoolean.False, settings.AllowEditPercentComplete);
			Assert.Equal(DefaultableBoolean.False, settings.AllowEditStartDateTime);
			Assert.Equal(DefaultableBoolean.False, settings.Enabled);
			// Clearing the disable-all box sets Enabled back to True explicitly, not to Default.
			Check(form, "chkDisableAllTasks", false);
			Assert.Equal(DefaultableBoolean.True, settings.Enabled);
		});
	}

	[Fact]
	public void GridTab_SetsTheSelectionOverlayRowSelectorsAndColumnMoving()
	{
		Run((form, gantt) =>
		{
			UltraColorPicker color = Field<UltraColorPicker>(form, "ucpSelectionOverlayColor");
			// The same colour picker sets the border colour while the overlay combo is at index 0,
			// and the fill colour after it moves to index 1.
			color.Color = Color.Red;
			Assert.Equal(Color.Red, gantt.GridSettings.SelectionOverlayBorderColor);
			Field<UltraComboEditor>(form, "cmbSelectionOverlay").SelectedIndex = 1;
			color.Color = Color.Blue;
			Assert.Equal(Color.Blue, gantt.GridSettings.SelectionOverlayColor);
			Field<UltraTrackBar>(form, "utbSelectionOverlayBorder").Value = 4;
			Assert.Equal(4, gantt.GridSettings.SelectionOverlayBorderThickness);
			Field<UltraComboEditor>(form, "cmbRowSelectorStyle").SelectedIndex = 2;
			// The combo's index is cast straight to the enum, so the item order must follow the
			// enum's values.
			Assert.Equal((RowSelectorHeaderStyle)2, gantt.GridSettings.RowSelectorHeaderStyle);
			Check(form, "chkDisableColumnMoving", true);
			Assert.False(gantt.GridSettings.AllowColumnMoving);
		});
	}

	[Fact]
	public void ChartTab_SetsTheBars_AndBarTextSyncsTheTaskBoxes()
	{
		Run((form, gantt) =>
		{
			Field<UltraTrackBar>(form, "utbBarHeight").Value = 13;
			Field<UltraTrackBar>(form, "utbPercentComplete").Value = 8;
			// Indexes are taken from enum values, so each combo's item order must match its enum.
			Field<UltraComboEditor>(form, "cmbTaskDragOptions").SelectedIndex = (int)BarDragActions.Move;
			Field<UltraComboEditor>(form, "cmbBarText").SelectedIndex = (int)BarTextField.ResourceNames;
			Assert.Equal(13, gantt.TimelineSettings.BarSettings.BarHeight);
			Assert.Equal(8, gantt.TimelineSettings.BarSettings.PercentCompleteBarHeight);
			Assert.Equal(BarDragActions.Move, gantt.TimelineSettings.AllowedDragActions);
			Assert.Equal(BarTextField.ResourceNames, gantt.TimelineSettings.BarSettings.BarTextRight);
			// Choosing resource names as bar text checks the resources box, which adds the owners;
			// choosing Deadline then clears it and checks the deadline box.
			Assert.True(Field<UltraCheckEditor>(form, "chkResources").Checked);
			Assert.Equal(4, gantt.CalendarInfo.Owners.Count);
			Field<UltraComboEditor>(form, "cmbBarText").SelectedIndex = (int)BarTextField.Deadline;
			Assert.False(Field<UltraCheckEditor>(form, "chkResources").Checked);
			Assert.True(Field<UltraCheckEditor>(form, "chkDeadline").Checked);
		});
	}

	[Fact]
	public void TimelineTab_SetsTheHeaderFormatAndTheColumnWidth()
	{
		Run((form, gantt) =>
		{
			Field<UltraComboEditor>(form, "cmbHeaderTextFormat").SelectedIndex = 4;
			Field<UltraComboEditor>(form, "cmbFormatStyle").SelectedIndex = 2;
			Field<UltraTrackBar>(form, "utbColumnWidth").Value = 120;
			// Combo indexes 4 and 2 pick the header format string and the format style, and the
			// track bar sets the column width directly.
			Assert.Equal("MMM d", gantt.TimelineSettings.AdditionalIntervals[0].HeaderTextFormat);
			Assert.Equal((TimelineViewHeaderTextFormatStyle)2, gantt.TimelineSettings.AdditionalIntervals[0].HeaderTextFormatStyle);
			Assert.Equal(120, gantt.TimelineSettings.ColumnWidth);
		});
	}
	// The bar of the task on its shown row, as the view lays it out.
	private static Rectangle Bar(UltraGanttView gantt, Task task, int row)
	{
		// The second argument is the shown row, so Budget, under Requirements, is row 1 here.
		return (Rectangle)typeof(UltraGanttView).GetMethod("BarOf", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(gantt, new object[] { task, row });
	}

	private static void Mouse(UltraGanttView gantt, string handler, int x, int y)
	{
		// The named protected handler is invoked with a single left click at (x, y), in the view's
		// client coordinates.
		typeof(System.Windows.Forms.Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(gantt, new object[] { new System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, x, y, 0) });
	}

	[Fact]
	public void Chart_DrawsEachTasksBar_WithItsPercentComplete()
	{
		Run((form, gantt) =>
		{
			Check(form, "chkPercentComplete", true);
			Task budget = gantt.CalendarInfo.Tasks[0].Tasks[0];
			Rectangle bar = Bar(gantt, budget, 1);
			using (Bitmap drawn = new Bitmap(gantt.Width, gantt.Height))
			{
				gantt.DrawToBitmap(drawn, new Rectangle(Point.Empty, gantt.Size));
				// The pixels are sampled halfway down the bar. With Budget at 85 percent, its
				// filled part covers the left end, so 2 pixels inside the left edge is black, and
				// 3 pixels inside the right edge, in the unfilled part, is CornflowerBlue.
				int middle = bar.Top + bar.Height / 2;
				Assert.Equal(Color.Black.ToArgb(), drawn.GetPixel(bar.Left + 2, middle).ToArgb());
				Assert.Equal(Color.CornflowerBlue.ToArgb(), drawn.GetPixel(bar.Right - 3, middle).ToArgb());
				// Past the bar is the chart's background, as above the bar (shaded where that day is a weekend: the tasks start today).
				Assert.Equal(drawn.GetPixel(bar.Right + 10, bar.Top - 2).ToArgb(), drawn.GetPixel(bar.Right + 10, middle).ToArgb());
			}
		});
	}

	[Fact]
	public void DraggingABar_MovesItsTaskByDays_UnlessItsStartIsLocked()
	{
		Run((form, gantt) =>
		{
			Task budget = gantt.CalendarInfo.Tasks[0].Tasks[0];
			DateTime start = budget.StartDateTime;
			Rectangle bar = Bar(gantt, budget, 1);
			// The drag covers two columns' width in pixels, which the assertion expects to move
			// the task by two days; for a width of 40, that is 80 pixels.
			int days = 2 * gantt.TimelineSettings.ColumnWidth;
			Point middle = new Point(bar.Left + bar.Width / 2, bar.Top + bar.Height / 2);
			Mouse(gantt, "OnMouseDown", middle.X, middle.Y);
			Mouse(gantt, "OnMouseMove", middle.X + days, middle.Y);
			Mouse(gantt, "OnMouseUp", middle.X + days, middle.Y);
			Assert.Equal(start.AddDays(2), budget.StartDateTime);

			Check(form, "chkStartDateTime", true);
			// The press starts where the bar now lies, after the first drag, and drags back. With
			// the start locked, Budget must stay two days later.
			Mouse(gantt, "OnMouseDown", middle.X + days, middle.Y);
			Mouse(gantt, "OnMouseMove", middle.X, middle.Y);
			Mouse(gantt, "OnMouseUp", middle.X, middle.Y);
			Assert.Equal(start.AddDays(2), budget.StartDateTime);
		});
	}
}
