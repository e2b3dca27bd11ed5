/*
 * Builds a small project in a CalendarInfo, opens the predecessors page on task C through
 * InitDialog, and works its grid directly. Rows are added through the bound DataTable, ActiveCell
 * changes fire the page's cell-leave checks, and UpdateTask saves. A forms timer started in the
 * constructor clicks away any visible message box, so the page's error messages do not block, and
 * tests read LastErrorMessage or the returned exception instead. C's Dependencies afterwards show
 * whether a save went through or was rolled back.
 */
using System;
using System.Data;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.TaskUI;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 304_Win: the task dialog's predecessors page - opening it on a task, validating what is
	// entered in its grid and saving the dependencies back to the task.
	public class TaskDialogPredecessorsPageTests : IDisposable
	{
		/// <summary>
		/// xUnit creates a new instance for each test, so every test starts from fresh tasks and a
		/// fresh timer.
		/// </summary>
		private readonly CalendarInfo calendar = new CalendarInfo();
		// The page shows its errors in a message box: a timer (ticking inside the box's loop) answers it.
		private readonly Timer answer = new Timer { Interval = 50 };
		private readonly Project project;
		private readonly Task a, b, b1, c, d;

		// Project tasks A(1), B(2) with child B1(5), C(3) and D(4); C depends on A, D depends on C.
		// A task of another project also sits in the calendar.
		public TaskDialogPredecessorsPageTests()
		{
			this.project = new Project { Name = "P", CalendarInfo = this.calendar };
			this.a = this.NewTask("A", 1);
			this.b = this.NewTask("B", 2);
			this.c = this.NewTask("C", 3);
			this.d = this.NewTask("D", 4);
			this.b1 = new Task { Name = "B1", RowNumber = 5, Project = this.project, CalendarInfo = this.calendar };
			this.b.Tasks.Add(this.b1);
			// E has row number 1 like A but belongs to another project, and the page's name list
			// leaves it out.
			this.calendar.Tasks.Add(new Task { Name = "E", RowNumber = 1, Project = new Project { CalendarInfo = this.calendar }, CalendarInfo = this.calendar });
			// The A dependency is the single grid row when the page opens; D depending on C means
			// D cannot also precede C.
			this.c.Dependencies.Add(this.a, TaskDependencyType.FinishToStart);
			this.d.Dependencies.Add(this.c, TaskDependencyType.FinishToStart);
			this.answer.Tick += (s, e) =>
			{
				// Matched by type name and only while visible; clicking its first button closes
				// the box so the page's call can return.
				Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm" && f.Visible);
				if (box != null)
					box.Controls.OfType<Button>().First().PerformClick();
			};
			this.answer.Start();
		}

		public void Dispose()
		{
			// Stops the timer so it does not go on ticking into later tests.
			this.answer.Dispose();
		}

		private Task NewTask(string name, int rowNumber)
		{
			Task task = new Task { Name = name, RowNumber = rowNumber, Project = this.project, CalendarInfo = this.calendar };
			this.calendar.Tasks.Add(task);
			return task;
		}

		/// <summary>
		/// settings runs before InitDialog, so whatever it sets on the page is in place when the
		/// grid is built.
		/// </summary>
		private TaskDialogPredecessorsPage Open(Action<TaskDialogPredecessorsPage> settings = null)
		{
			TaskDialogPredecessorsPage page = new TaskDialogPredecessorsPage();
			if (settings != null)
				settings(page);
			page.InitDialog(new TaskDialog { CurrentTask = this.c, ExistingTask = this.c, CalendarInfo = this.calendar });
			return page;
		}

		private static UltraGrid Grid(TaskDialogPredecessorsPage page)
		{
			return page.Controls.OfType<UltraGrid>().Single();
		}

		private static UltraGridRow AddRow(UltraGrid grid, params object[] values)
		{
			// Values follow the table's column order (row number, task name, dependency type);
			// with none, every field of the new row is DBNull, and grid.Rows.Last() is the row the
			// binding added.
			DataTable table = (DataTable)grid.DataSource;
			table.Rows.Add(values);
			return grid.Rows.Last();
		}

		[Fact]
		public void Opening_ShowsTheTasksPredecessorsAndOffersOnlyTasksThatCanPrecedeIt()
		{
			using (Form form = new Form())
			{
				TaskDialogPredecessorsPage page = this.Open();
				form.Controls.Add(page);
				form.Show();

				UltraGrid grid = Grid(page);
				UltraGridRow row = grid.Rows.Single();
				Assert.Equal(1, row.Cells["Row Number"].Value);
				Assert.Equal("A", row.Cells["Task Name"].Text);
				Assert.Equal("FinishToStart", row.Cells["Task Dependency Type"].Text);
				ValueList names = grid.DisplayLayout.ValueLists["TaskNameValueList"];
				// A, B and B1 can precede C; C itself, its successor D and the other project's E
				// are not offered.
				Assert.Equal(new[] { "A", "B", "B1" }, names.ValueListItems.Select(i => i.DisplayText));
				Assert.Same(names, grid.DisplayLayout.Bands[0].Columns["Task Name"].ValueList);
				Assert.Equal(AllowAddNew.FixedAddRowOnTop, grid.DisplayLayout.Override.AllowAddNew);
				Assert.Equal(SR.GetString("TaskDialog_TaskNameCaption"), grid.DisplayLayout.Bands[0].Columns["Task Name"].Header.Caption);
				form.Close();
			}
		}

		[Fact]
		public void UpdateTask_SavesEveryGridRowAsADependency()
		{
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			// The new B row has no row number, so UpdateTask finds B by name and writes both rows
			// to C in grid order.
			grid.Rows.Single().Cells["Task Dependency Type"].Value = TaskDependencyType.StartToStart;
			AddRow(grid, DBNull.Value, "B", TaskDependencyType.FinishToFinish);

			Exception exception;
			Assert.True(page.UpdateTask(out exception));

			Assert.Null(exception);
			Assert.Equal(new[] { "A StartToStart", "B FinishToFinish" }, this.c.Dependencies.Select(x => x.Predecessor.Name + " " + x.DependencyType));
		}

		[Fact]
		public void UpdateTask_WithARowThatNamesNoTask_FailsAndRestoresTheDependencies()
		{
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			grid.Rows.Single().Cells["Task Dependency Type"].Value = TaskDependencyType.StartToStart;
			// Row 99 named "nope" matches no task, so the save fails and the earlier change to the
			// A row is undone too.
			AddRow(grid, 99, "nope", TaskDependencyType.FinishToStart);

			Exception exception;
			Assert.False(page.UpdateTask(out exception));

			Assert.Equal(SR.GetString("TaskDialog_InvalidTaskNameOrRowNumber"), exception.Message);
			Assert.Equal(new[] { "A FinishToStart" }, this.c.Dependencies.Select(x => x.Predecessor.Name + " " + x.DependencyType));
		}

		[Fact]
		public void LeavingAnUnknownRowNumber_IsRefusedWithAMessage()
		{
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			UltraGridRow row = AddRow(grid);
			UltraGridCell rowNumber = row.Cells["Row Number"];
			// The cell is made active before the edit so that moving away runs the page's leave
			// check.
			grid.ActiveCell = rowNumber;
			rowNumber.Value = 99;

			// 99 is no task's row number, so the page keeps the cell active and in edit mode and
			// records its error.
			grid.ActiveCell = row.Cells["Task Name"];

			Assert.Same(rowNumber, grid.ActiveCell);
			Assert.True(rowNumber.IsInEditMode);
			Assert.Equal(SR.GetString("TaskDialog_InvalidRowNumberError"), page.LastErrorMessage);
		}

		[Fact]
		public void LeavingAKnownRowNumber_FillsTheRowAndLeavesTheTaskAsItWas()
		{
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			UltraGridRow row = AddRow(grid);
			grid.ActiveCell = row.Cells["Row Number"];
			// 2 is B's row number; leaving the cell fills in B's name and FinishToStart, but C's
			// dependencies change only on UpdateTask.
			row.Cells["Row Number"].Value = 2;

			grid.ActiveCell = row.Cells["Task Name"];

			Assert.Same(row.Cells["Task Name"], grid.ActiveCell);
			Assert.Equal("B", row.Cells["Task Name"].Text);
			Assert.Equal("FinishToStart", row.Cells["Task Dependency Type"].Text);
			Assert.Equal(new[] { this.a }, this.c.Dependencies.Select(x => x.Predecessor));
		}

		[Fact]
		public void LeavingAnEmptyRowNumber_DeletesTheRow()
		{
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			UltraGridRow row = grid.Rows.Single();
			grid.ActiveCell = row.Cells["Row Number"];
			row.Cells["Row Number"].Value = DBNull.Value;

			// Clearing the row number and leaving the cell removes the row instead of reporting an
			// error.
			grid.ActiveCell = null;

			Assert.Equal(0, grid.Rows.Count);
		}

		[Fact]
		public void DependencyTypeOfARowWithoutTask_IsLockedUntilARowNumberOrNameIsEntered()
		{
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			UltraGridRow row = AddRow(grid);
			UltraGridCell type = row.Cells["Task Dependency Type"];

			// The new row names no task yet, so its type cell stays locked until Task Name is
			// reached.
			grid.ActiveCell = type;
			Assert.Equal(Activation.NoEdit, type.Activation);

			grid.ActiveCell = row.Cells["Task Name"];
			Assert.Equal(Activation.AllowEdit, type.Activation);
		}

		[Fact]
		public void UpdateTask_RefusesADependencyTypeASummaryTaskCannotTake()
		{
			// Adding C1 under C makes C a summary task, for which the FinishToFinish type is
			// refused on save.
			this.c.Tasks.Add(new Task { Name = "C1", RowNumber = 6, Project = this.project, CalendarInfo = this.calendar });
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			UltraGridCell type = grid.Rows.Single().Cells["Task Dependency Type"];
			grid.ActiveCell = type;
			type.Value = TaskDependencyType.FinishToFinish;

			Exception exception;
			Assert.False(page.UpdateTask(out exception));

			Assert.Equal(SR.GetString("TaskDialog_InvalidTaskDependencyTypeError"), exception.Message);
		}

		[Fact]
		public void RefusedSaveKeepsThePredecessors()
		{
			this.c.Tasks.Add(new Task { Name = "C1", RowNumber = 6, Project = this.project, CalendarInfo = this.calendar });
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			grid.ActiveCell = grid.Rows.Single().Cells["Task Dependency Type"];
			grid.ActiveCell.Value = TaskDependencyType.FinishToFinish;

			Exception exception;
			Assert.False(page.UpdateTask(out exception));
			// The refused save leaves C's dependencies untouched.
			Assert.Equal(new[] { this.a }, this.c.Dependencies.Select(x => x.Predecessor));
		}

		[Fact]
		public void EnteringAnExistingPredecessorKeepsIt()
		{
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			UltraGridRow row = AddRow(grid);
			grid.ActiveCell = row.Cells["Row Number"];
			// 1 is A's row number and A already precedes C; afterwards C still has A once.
			row.Cells["Row Number"].Value = 1;

			grid.ActiveCell = row.Cells["Task Name"];

			Assert.Equal(new[] { this.a }, this.c.Dependencies.Select(x => x.Predecessor));
		}

		[Fact]
		public void TextThatIsNoRowNumber_GetsThePagesMessageInsteadOfTheGridsError()
		{
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			UltraGridCell rowNumber = grid.Rows.Single().Cells["Row Number"];
			grid.ActiveCell = rowNumber;

			// Text that is no row number reverts to the previous value 1, and the page records its
			// own message.
			rowNumber.Value = "abc";

			Assert.Equal(1, rowNumber.Value);
			Assert.Equal(SR.GetString("TaskDialog_InvalidRowNumberError"), page.LastErrorMessage);
		}

		[Fact]
		public void ChoosingATaskNameFromTheList_CommitsItAtOnce()
		{
			TaskDialogPredecessorsPage page = this.Open();
			UltraGrid grid = Grid(page);
			UltraGridRow row = AddRow(grid);
			grid.ActiveCell = row.Cells["Task Name"];
			row.Cells["Task Name"].Value = "B1";

			// The private close-up handler is invoked directly to stand for choosing B1 from the
			// list; it fills in B1's row number, 5, at once.
			typeof(TaskDialogPredecessorsPage).GetMethod("gridPredecessors_AfterCellListCloseUp", BindingFlags.Instance | BindingFlags.NonPublic)
				.Invoke(page, new object[] { grid, new CellEventArgs(row.Cells["Task Name"]) });

			Assert.Equal(5, row.Cells["Row Number"].Value);
			Assert.Equal(new[] { this.a }, this.c.Dependencies.Select(x => x.Predecessor));
		}

		[Fact]
		public void ActivateOnlySettings_MakeTheGridReadOnly_AndNoEditDisablesIt()
		{
			// ActivateOnly keeps the grid enabled but blocks updates and new rows; NoEdit disables
			// the grid outright.
			TaskDialogPredecessorsPage readOnly = this.Open(p => p.CurrentTaskResolvedTaskSettings.SetCellActivation(TaskField.PredecessorDependencies, Activation.ActivateOnly));
			UltraGridOverride settings = Grid(readOnly).DisplayLayout.Override;
			Assert.Equal(DefaultableBoolean.False, settings.AllowUpdate);
			Assert.Equal(AllowAddNew.No, settings.AllowAddNew);
			Assert.True(Grid(readOnly).Enabled);

			TaskDialogPredecessorsPage noEdit = this.Open(p => p.CurrentTaskResolvedTaskSettings.SetCellActivation(TaskField.PredecessorDependencies, Activation.NoEdit));
			Assert.False(Grid(noEdit).Enabled);
		}
	}
}
