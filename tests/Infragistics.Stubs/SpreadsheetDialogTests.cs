/*
 * Runs the sort and sort options dialogs end to end. CreateDialog builds a spreadsheet holding a
 * small Name/Age table and a view model over its rows 0 to 3, columns 0 to 1. Drive shows the
 * dialog modally on an STA thread while a forms timer runs scripted steps, each against the first
 * visible form its test matches. Steps find controls by name, set values and click buttons.
 * Afterwards the tests check the dialog result, the view model and the worksheet's sort settings.
 * The last test reaches the spreadsheet role's non-public GetRoleNames through reflection.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Infragistics.Controls.Grids.Core;
using Infragistics.Controls.Grids.Core.Dialogs;
using Infragistics.Controls.Grids.Dialogs;
using Infragistics.Documents.Excel;
using Infragistics.Documents.Excel.Sorting;
using Infragistics.Win.UltraWinSpreadsheet;
using Infragistics.Win.UltraWinSpreadsheet.Dialogs;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 315_Infragistics, Windows Forms pieces: the spreadsheet's sort dialog and sort options dialog
	// opened on a worksheet the way the spreadsheet opens them, and its styling role.
	public class SpreadsheetDialogTests
	{
		// A worksheet with a header row (Name, Age) over three rows, sorted as a selection.
		private static SortDialog CreateDialog(out SortDialogViewModel viewModel, out Worksheet worksheet)
		{
			UltraSpreadsheet spreadsheet = new UltraSpreadsheet();
			worksheet = spreadsheet.Workbook.Worksheets[0];
			// Row 0 holds the header texts and rows 1 to 3 the data, so the region (0, 3, 0, 1)
			// spans rows 0 to 3 and columns 0 to 1; the headers test relies on row 0 being text.
			object[,] values = { { "Name", "Age" }, { "Bob", 30 }, { "Ann", 25 }, { "Cid", 40 } };
			for (int r = 0; r < 4; r++)
				for (int c = 0; c < 2; c++)
					worksheet.Rows[r].Cells[c].Value = values[r, c];

			SortTargetResult target = new SortTargetResult
			{
				SortContext = SortContext.Selection,
				RegionAddress = new WorksheetRegionAddress(0, 3, 0, 1),
				Worksheet = worksheet,
			};
			viewModel = new SortDialogViewModel(spreadsheet.Implementation, target, null);
			// The view model handed back through out is the same object the dialog edits, so tests
			// can read levels and options from it after the dialog closes.
			return new SortDialog(spreadsheet, viewModel);
		}

		// Shows the dialog modally on a thread of its own while a timer takes the steps, each on the
		// first visible form the step's test matches.
		private static DialogResult Drive(Form dialog, params KeyValuePair<Func<Form, bool>, Action<Form>>[] steps)
		{
			// Both are written on the dialog thread and read only after Join, which makes the
			// writes visible to the test thread.
			DialogResult result = DialogResult.None;
			Exception error = null;
			Thread thread = new Thread(() =>
			{
				// Only timer ticks and the end of this thread touch next, all on the dialog
				// thread, so it needs no locking.
				int next = 0;
				// A forms timer ticks through the message loop of the thread that created it, so
				// its ticks run inside ShowDialog's modal loop on this thread.
				System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer { Interval = 100 };
				timer.Tick += (s, e) =>
				{
					// Once every step has run, later ticks do nothing until the dialog closes.
					if (next >= steps.Length)
						return;
					// Only the first visible matching form gets the step; if none matches on this
					// tick, the same step is tried again 100 ms later.
					foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
					{
						if (form.Visible && steps[next].Key(form))
						{
							// Run after the tick returns: a step that opens a modal dialog would hold the timer.
							form.BeginInvoke(steps[next++].Value, form);
							return;
						}
					}
				};
				timer.Start();
				// ShowDialog blocks until a step closes the dialog; an exception is stored for the
				// test thread rather than ending this thread.
				try { result = dialog.ShowDialog(); }
				catch (Exception e) { error = e; }
				timer.Dispose();
				// A dialog that closed before every step ran counts as a failure naming the first
				// missing step; an earlier exception takes precedence.
				if (next < steps.Length && error == null)
					error = new Exception("step " + next + " was not reached");
			});
			// Windows Forms dialogs need a single-threaded apartment.
			thread.SetApartmentState(ApartmentState.STA);
			thread.Start();
			// Waits at most 60 seconds, so a dialog that no step closes fails here instead of
			// hanging the run.
			Assert.True(thread.Join(60000), "the dialog did not close");
			// The dialog thread's exception becomes the inner exception, so the original failure
			// reaches the test thread.
			if (error != null)
				throw new Exception("flow failed", error);
			return result;
		}

		/// <summary>
		/// Matches any form of type TForm; the action still receives it typed as Form.
		/// </summary>
		private static KeyValuePair<Func<Form, bool>, Action<Form>> On<TForm>(Action<Form> act)
		{
			return new KeyValuePair<Func<Form, bool>, Action<Form>>(f => f is TForm, act);
		}

		/// <summary>
		/// For forms with no type of their own to match, such as a message box, the caller supplies
		/// the test.
		/// </summary>
		private static KeyValuePair<Func<Form, bool>, Action<Form>> OnOther(Func<Form, bool> match, Action<Form> act)
		{
			return new KeyValuePair<Func<Form, bool>, Action<Form>>(match, act);
		}

		private static T Find<T>(Control parent, string name) where T : Control
		{
			// Searches all descendants and takes the first hit; no match throws
			// IndexOutOfRangeException and a control of another type throws InvalidCastException.
			return (T)parent.Controls.Find(name, true)[0];
		}

		private static void Click(Form form, string buttonName)
		{
			Find<Button>(form, buttonName).PerformClick();
		}

		private static SortCriteriaRow[] Rows(Form form)
		{
			// Ordering by Top makes index 0 the first level shown, whatever order the control
			// collection holds.
			return form.Controls.Find("SortCriteriaRow", true).Cast<SortCriteriaRow>().OrderBy(r => r.Top).ToArray();
		}

		private static string[] Items(ComboBox comboBox)
		{
			// Every item must be a ComboBoxListItem or the cast throws.
			return comboBox.Items.Cast<ComboBoxListItem>().Select(i => i.DisplayText).ToArray();
		}

		[Fact]
		public void SortDialog_Opens_WithOneLevelAndReturnsCancel()
		{
			SortDialogViewModel viewModel;
			Worksheet worksheet;
			SortDialog dialog = CreateDialog(out viewModel, out worksheet);
			string title = null;
			int rows = 0;
			string label = null;

			// The step only records what it sees; the asserts run on the test thread after Drive
			// returns.
			DialogResult result = Drive(dialog, On<SortDialog>(f =>
			{
				title = f.Text;
				rows = Rows(f).Length;
				label = Find<ComboBoxWithLabel>(Rows(f)[0], "cboColumn").LabelText;
				Click(f, "btnCancel");
			}));

			Assert.Equal(DialogResult.Cancel, result);
			Assert.Equal("Sort", title);
			Assert.Equal(1, rows);
			Assert.Equal("Sort by", label);
			Assert.Equal(0, worksheet.SortSettings.SortConditions.Count);
		}

		[Fact]
		public void SortDialog_AddCopyDelete_ChangeTheLevels()
		{
			SortDialogViewModel viewModel;
			Worksheet worksheet;
			SortDialog dialog = CreateDialog(out viewModel, out worksheet);
			List<int> counts = new List<int>();
			string secondLabel = null;
			bool moveUpEnabled = false;

			Drive(dialog, On<SortDialog>(f =>
			{
				// Starting from one level: add gives 2, copy gives 3, and two deletes leave 1,
				// which is the expected { 2, 3, 1 }.
				Click(f, "btnAddLevel");
				counts.Add(Rows(f).Length);
				secondLabel = Find<ComboBoxWithLabel>(Rows(f)[1], "cboColumn").LabelText;
				moveUpEnabled = Find<Button>(f, "btnMoveUp").Enabled;
				Click(f, "btnCopyLevel");
				counts.Add(Rows(f).Length);
				Click(f, "btnDeleteLevel");
				Click(f, "btnDeleteLevel");
				counts.Add(Rows(f).Length);
				Click(f, "btnCancel");
			}));

			Assert.Equal(new[] { 2, 3, 1 }, counts);
			Assert.Equal("Then by", secondLabel);
			Assert.True(moveUpEnabled);
			// The levels live in the view model's SortConditionWrappers, and Cancel does not reset
			// them.
			Assert.Equal(1, viewModel.SortConditionWrappers.Count);
		}

		[Fact]
		public void SortDialog_Ok_WritesTheSortToTheWorksheet()
		{
			SortDialogViewModel viewModel;
			Worksheet worksheet;
			SortDialog dialog = CreateDialog(out viewModel, out worksheet);

			DialogResult result = Drive(dialog, On<SortDialog>(f =>
			{
				SortCriteriaRow row = Rows(f)[0];
				// Without headers, index 1 of the column list is the second column, stored as
				// relative index 1; index 1 of the direction list is Descending.
				Find<ComboBoxWithLabel>(row, "cboColumn").SelectedIndex = 1;
				Find<ComboBox>(row, "cboSortDirection").SelectedIndex = 1;
				Click(f, "btnOK");
			}));

			Assert.Equal(DialogResult.OK, result);
			KeyValuePair<RelativeIndex, SortCondition> condition = worksheet.SortSettings.SortConditions.Single();
			Assert.Equal(1, condition.Key.Index);
			Assert.IsType<OrderedSortCondition>(condition.Value);
			Assert.Equal(SortDirection.Descending, condition.Value.SortDirection);
			// With "My data has headers" unchecked the whole selection is sorted.
			Assert.Equal(new WorksheetRegionAddress(0, 3, 0, 1), worksheet.SortSettings.Region.Address);
		}

		[Fact]
		public void SortDialog_Headers_NameTheColumnsAndLeaveTheHeaderRowOut()
		{
			SortDialogViewModel viewModel;
			Worksheet worksheet;
			SortDialog dialog = CreateDialog(out viewModel, out worksheet);
			string[] withoutHeaders = null, withHeaders = null;

			DialogResult result = Drive(dialog, On<SortDialog>(f =>
			{
				// Unchecked, the columns are named by letter; once checked, the names come from
				// row 0.
				withoutHeaders = Items(Find<ComboBox>(Rows(f)[0], "cboColumn"));
				Find<CheckBox>(f, "chkDataHasHeaders").Checked = true;
				withHeaders = Items(Find<ComboBox>(Rows(f)[0], "cboColumn"));
				Click(f, "btnOK");
			}));

			Assert.Equal(new[] { "Column A", "Column B" }, withoutHeaders);
			Assert.Equal(new[] { "Name", "Age" }, withHeaders);
			// The first row moves from 0 to 1, so the header row is left out of the sorted region.
			Assert.Equal(new WorksheetRegionAddress(1, 3, 0, 1), worksheet.SortSettings.Region.Address);
		}

		// (On Windows the dialog also stays open; Mono's forms close a modal form as soon as the OK
		// button sets its DialogResult, before the click handler can set it back.)
		[Fact]
		public void SortDialog_SameColumnTwice_ShowsErrorAndWritesNothing()
		{
			SortDialogViewModel viewModel;
			Worksheet worksheet;
			SortDialog dialog = CreateDialog(out viewModel, out worksheet);
			string message = null;

			Drive(dialog,
				On<SortDialog>(f =>
				{
					// Copying the only level gives two levels on the same column, which OK
					// refuses.
					Click(f, "btnCopyLevel");
					Click(f, "btnOK");
				}),
				OnOther(f => !(f is SortDialog), f =>
				{
					// Mono's message box keeps its text in a field of its own.
					FieldInfo text = f.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic);
					// If the field is missing, message stays null and Assert.Contains fails.
					message = text == null ? null : (string)text.GetValue(f);
					f.Close();
				}));

			Assert.Contains("sorted by more than once", message);
			Assert.Equal(0, worksheet.SortSettings.SortConditions.Count);
		}

		[Fact]
		public void SortDialog_ColorLevel_ShowsTheColorChoices()
		{
			SortDialogViewModel viewModel;
			Worksheet worksheet;
			SortDialog dialog = CreateDialog(out viewModel, out worksheet);
			bool orderShown = true, colorShown = false;
			string[] colors = null;

			DialogResult result = Drive(dialog, On<SortDialog>(f =>
			{
				SortCriteriaRow row = Rows(f)[0];
				// Sort type index 1 turns the level into a cell color sort: the direction list is
				// hidden and the color criteria control shown.
				Find<ComboBox>(row, "cboSortType").SelectedIndex = 1;
				orderShown = Find<ComboBox>(row, "cboSortDirection").Visible;
				colorShown = Find<Control>(row, "colorSortingCriteriaControl").Visible;
				colors = Items(Find<ComboBox>(row, "cboColor"));
				Click(f, "btnOK");
			}));

			Assert.False(orderShown);
			Assert.True(colorShown);
			// CreateDialog sets only cell values, so the single color offered is the no-color
			// entry.
			Assert.Equal(new[] { "No Cell Color" }, colors);
			Assert.IsType<FillSortCondition>(worksheet.SortSettings.SortConditions.Single().Value);
		}

		[Fact]
		public void SortOptions_LeftToRight_SortsRowsAndRelabelsTheColumn()
		{
			SortDialogViewModel viewModel;
			Worksheet worksheet;
			SortDialog dialog = CreateDialog(out viewModel, out worksheet);
			string columnLabel = null;
			bool topToBottomStartsChecked = false;

			// Steps one and three share the On<SortDialog> test; this works because next has
			// already moved past step one when the sort dialog shows again after the options
			// dialog closes.
			Drive(dialog,
				On<SortDialog>(f => Click(f, "btnOptions")),
				On<SortOptionsDialog>(f =>
				{
					topToBottomStartsChecked = Find<RadioButton>(f, "radSortTopToBottom").Checked;
					Find<CheckBox>(f, "chkCaseSensitive").Checked = true;
					Find<RadioButton>(f, "radSortLeftToRight").Checked = true;
					Click(f, "btnOK");
				}),
				On<SortDialog>(f =>
				{
					// Sorting left to right sorts by row, so the level label becomes Row and the
					// orientation WorksheetSortType.Columns.
					columnLabel = Find<Label>(f, "lblColumn").Text;
					Click(f, "btnCancel");
				}));

			Assert.True(topToBottomStartsChecked);
			Assert.True(viewModel.CaseSensitive);
			Assert.Equal(WorksheetSortType.Columns, viewModel.SortOrientation);
			Assert.Equal("Row", columnLabel);
		}

		[Fact]
		public void SortOptions_Cancel_LeavesTheOptions()
		{
			SortDialogViewModel viewModel;
			Worksheet worksheet;
			SortDialog dialog = CreateDialog(out viewModel, out worksheet);

			Drive(dialog,
				On<SortDialog>(f => Click(f, "btnOptions")),
				On<SortOptionsDialog>(f =>
				{
					Find<CheckBox>(f, "chkCaseSensitive").Checked = true;
					Find<RadioButton>(f, "radSortLeftToRight").Checked = true;
					Click(f, "btnCancel");
				}),
				On<SortDialog>(f => Click(f, "btnCancel")));

			// Cancel in the options dialog discards both changes, keeping case-insensitive sorting
			// and Rows.
			Assert.False(viewModel.CaseSensitive);
			Assert.Equal(WorksheetSortType.Rows, viewModel.SortOrientation);
		}

		[Fact]
		public void SpreadsheetRole_FetchesRoleNamesOnce()
		{
			using (UltraSpreadsheet spreadsheet = new UltraSpreadsheet())
			{
				UltraSpreadsheetRole role = new UltraSpreadsheetRole(spreadsheet);
				// GetRoleNames is non-public; getting the same instance from two calls shows the
				// names are fetched once and kept.
				MethodInfo getRoleNames = typeof(UltraSpreadsheetRole).GetMethod("GetRoleNames", BindingFlags.Instance | BindingFlags.NonPublic);

				Assert.Same(getRoleNames.Invoke(role, null), getRoleNames.Invoke(role, null));
				Assert.Equal("UltraSpreadsheet", role.RoleName);
				Assert.Same(spreadsheet, role.Spreadsheet);
			}
		}
	}
}
