/*
 * Builds a sample project of nested tasks, binds a Gantt view to it, and lets the user tune how
 * that view is printed through option controls. On load, owners are created first, then the
 * project and tasks; the print document is then pointed at the Gantt view and the preview dialog
 * at the print document. Each option control is filled and given a starting selection. Each change
 * handler copies its control's value straight onto a property of ultraGanttViewPrintDocument1, so
 * the print preview reflects whatever was last chosen.
 */
using System;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinGanttView;
using Infragistics.Win.Printing;

namespace UltraGanttViewPrintDemo_CS
{
	// Added this sample to demonstrate printing of the ultra gantt view.
	public partial class frmGanttViewPrintDemo : System.Windows.Forms.Form
	{
		/// <summary>
		/// Set by CreateData to the project it adds to ultraCalendarInfo1 under the key "Project1".
		/// </summary>
		private Project sampleProject;

		public frmGanttViewPrintDemo()
		{
			// Required for Windows Form Designer support
			InitializeComponent();
		}

		/// <summary>
		/// The names added here are the same strings that CreateData later passes to each task's
		/// Resources.Add, and Load calls this method before CreateData.
		/// </summary>
		private void CreateOwners()
		{
			// Create some sample owners 
			this.ultraCalendarInfo1.Owners.Add("Jon");
			this.ultraCalendarInfo1.Owners.Add("Jim");
			this.ultraCalendarInfo1.Owners.Add("Tom");
			this.ultraCalendarInfo1.Owners.Add("Kim");
			this.ultraCalendarInfo1.Owners.Add("Ted");
			this.ultraCalendarInfo1.Owners.Add("Jun");
			this.ultraCalendarInfo1.Owners.Add("Daniel");
			this.ultraCalendarInfo1.Owners.Add("Kathey");
			this.ultraCalendarInfo1.Owners.Add("Jane");
		}

		/// <summary>
		/// The view's CalendarInfo is assigned before its Project, because the project is looked up
		/// through the view's own CalendarInfo by the key "Project1".
		/// </summary>
		public void CreateData()
		{
			// Create a sample project and bind the gantt view to it.
			//
			sampleProject = new Project();
			sampleProject.Key = "Project1";
			sampleProject.Name = rm.GetString("SampleProject");
			sampleProject.StartDate = System.DateTime.Today;
			this.ultraCalendarInfo1.Projects.Add(sampleProject);

			this.ultraGanttView1.CalendarInfo = this.ultraCalendarInfo1;

			// Set the default project on the gantt view to the project we just created above.
			//
			this.ultraGanttView1.Project = this.ultraGanttView1.CalendarInfo.Projects["Project1"];

			// Create sample tasks
			//
			Task rootTask = this.ultraCalendarInfo1.Tasks.Add(System.DateTime.Today, System.TimeSpan.FromDays(20), rm.GetString("RootTask"), this.ultraCalendarInfo1.Projects[1].Key);
			// Each pass adds an identical subtree under the root: one parent, three children and
			// seven grandchildren, so five passes give 55 tasks plus the root, 56 in all. Start
			// dates are offsets from today; for example task112 starts today+5 and runs 3 days.
			for (int i = 1; i <= 5; i++)
			{
				// The parent-name resource is used as a format string with i, and child names
				// append " {0}.1" and the like, so for i = 3, task11 gets the child-task resource
				// text followed by " 3.1".
				Task topLevelTask = rootTask.Tasks.Add(System.TimeSpan.FromDays(4), string.Format(rm.GetString("ParentTask"), i));

				Task task11 = topLevelTask.Tasks.Add(System.DateTime.Today.AddDays(3), System.TimeSpan.FromDays(5), string.Format(rm.GetString("ChildTask") + " {0}.1", i));
				Task task111 = task11.Tasks.Add(System.DateTime.Today.AddDays(2), System.TimeSpan.FromDays(1), string.Format(rm.GetString("ChildTask") + " {0}.1.1", i));
				Task task112 = task11.Tasks.Add(System.DateTime.Today.AddDays(5), System.TimeSpan.FromDays(3), string.Format(rm.GetString("ChildTask") + " {0}.1.2", i));

				Task task12 = topLevelTask.Tasks.Add(System.DateTime.Today.AddDays(2), System.TimeSpan.FromDays(5), string.Format(rm.GetString("ChildTask") + " {0}.2", i));
				Task task121 = task12.Tasks.Add(System.DateTime.Today.AddDays(4), System.TimeSpan.FromDays(1), string.Format(rm.GetString("ChildTask") + " {0}.2.1", i));
				Task task122 = task12.Tasks.Add(System.DateTime.Today.AddDays(1), System.TimeSpan.FromDays(6), string.Format(rm.GetString("ChildTask") + " {0}.2.2", i));
				Task task123 = task12.Tasks.Add(System.DateTime.Today.AddDays(5), System.TimeSpan.FromDays(4), string.Format(rm.GetString("ChildTask") + " {0}.2.3", i));

				Task task13 = topLevelTask.Tasks.Add(System.DateTime.Today.AddDays(3), System.TimeSpan.FromDays(3), string.Format(rm.GetString("ChildTask") + " {0}.3", i));
				Task task131 = task13.Tasks.Add(System.DateTime.Today.AddDays(2), System.TimeSpan.FromDays(2), string.Format(rm.GetString("ChildTask") + " {0}.3.1", i));
				Task task132 = task13.Tasks.Add(System.DateTime.Today.AddDays(4), System.TimeSpan.FromDays(5), string.Format(rm.GetString("ChildTask") + " {0}.3.2", i));

				// Dependencies link only tasks within the same pass's subtree: task112 starts
				// after task111 finishes, task121 starts with task112, and task122 finishes with
				// task123.
				task112.Dependencies.Add(task111, TaskDependencyType.FinishToStart);
				task121.Dependencies.Add(task112, TaskDependencyType.StartToStart);
				task122.Dependencies.Add(task123, TaskDependencyType.FinishToFinish);

				// Resource names match owners added in CreateOwners; "Jon" is assigned to two
				// tasks in every pass.
				task11.Resources.Add("Jon");
				task111.Resources.Add("Jim");
				task112.Resources.Add("Tom");
				task12.Resources.Add("Ted");
				task121.Resources.Add("Kim");
				task122.Resources.Add("Jun");
				task123.Resources.Add("Daniel");
				task13.Resources.Add("Kathey");
				task131.Resources.Add("Jon");
				task132.Resources.Add("Jane");

				task11.Milestone = true;
				task112.Milestone = true;
				task132.Milestone = true;

				task112.PercentComplete = 80f;
				task121.PercentComplete = 20f;
				task131.PercentComplete = 90f;
				task132.PercentComplete = 20f;

				// Assign deadline constraints.
				//
				task122.Deadline = System.DateTime.Today.AddDays(10);
				// For example, task111 starts at today+2 and lasts 1 day, well inside its today+5
				// deadline.
				task111.Deadline = System.DateTime.Today.AddDays(5);
				task121.Deadline = System.DateTime.Today.AddDays(10);
				task132.Deadline = System.DateTime.Today.AddDays(15);
			}
		}

		/// <summary>
		/// Maps the combo's index, in the order the designer added its items (legend, details area,
		/// key area), to the matching appearance object on the print document's legend settings.
		/// Because the returned object is the print document's own appearance, edits made in the
		/// property grid change what gets printed. Any other index, such as -1 when nothing is
		/// selected, yields null plus the default description.
		/// </summary>
		private AppearanceBase RetrieveAppearanceBasedOnIndex( int index, out string description )
		{
			switch ( index )
			{
				case 0: 
					description = rm.GetString("DescriptionLegendAppearance");
					return this.ultraGanttViewPrintDocument1.LegendSettings.Appearance;
				case 1: 
					description = rm.GetString("DescriptionDetailsAreaAppearance");
					return this.ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaSettings.Appearance;
				case 2: 
					description = rm.GetString("DescriptionKeyAreaAppearance");
					return this.ultraGanttViewPrintDocument1.LegendSettings.KeyAreaSettings.Appearance;
				default:
					description = rm.GetString("DescriptionDefault");
					return null;
			}
		}

		/// <summary>
		/// Order matters: owners must exist before tasks reference them, and the print document
		/// needs the Gantt view before the preview dialog can render it.
		/// </summary>
		private void frmGanttViewPrintDemo_Load(object sender, System.EventArgs e)
		{
			CreateOwners();

			CreateData();
			this.ultraGanttViewPrintDocument1.GanttView = this.ultraGanttView1;
			this.ultraPrintPreviewDialog1.Document = this.ultraGanttViewPrintDocument1;

			// Configure the controls on the form.
			this.cmbShowLegend.DataSource = Enum.GetValues( typeof( ShowLegend ) );
			// GetValues returns the enum members sorted by underlying value, so index 1 selects
			// the second ShowLegend member in that order.
			this.cmbShowLegend.SelectedIndex = 1;

			// Limits the legend's details area width setting to 0 through 5.
			this.editDetailsAreaWidth.MinValue = 0;
			this.editDetailsAreaWidth.MaxValue = 5;
			
			this.cmbLegendAppearances.SelectedIndex = 0;

			// Both combos get the same tokens in the same order, so the indexes chosen below
			// select different tokens for the center and the right text.
			this.cmbTextCenter.ValueList.ValueListItems.Add( UltraPrintDocument.DatePrintedToken );
			this.cmbTextCenter.ValueList.ValueListItems.Add( UltraGanttViewPrintDocument.HorizontalPageNumberToken );
			this.cmbTextCenter.ValueList.ValueListItems.Add( UltraPrintDocument.PageNumberToken );
			this.cmbTextCenter.ValueList.ValueListItems.Add( UltraPrintDocument.TimePrintedToken );
			this.cmbTextCenter.ValueList.ValueListItems.Add( UltraPrintDocument.TotalPagesToken );
			this.cmbTextCenter.ValueList.ValueListItems.Add( UltraPrintDocument.UserNameToken );
			this.cmbTextCenter.ValueList.ValueListItems.Add( UltraGanttViewPrintDocument.VerticalPageNumberToken );

			this.cmbTextRight.ValueList.ValueListItems.Add( UltraPrintDocument.DatePrintedToken );
			this.cmbTextRight.ValueList.ValueListItems.Add( UltraGanttViewPrintDocument.HorizontalPageNumberToken );
			this.cmbTextRight.ValueList.ValueListItems.Add( UltraPrintDocument.PageNumberToken );
			this.cmbTextRight.ValueList.ValueListItems.Add( UltraPrintDocument.TimePrintedToken );
			this.cmbTextRight.ValueList.ValueListItems.Add( UltraPrintDocument.TotalPagesToken );
			this.cmbTextRight.ValueList.ValueListItems.Add( UltraPrintDocument.UserNameToken );
			this.cmbTextRight.ValueList.ValueListItems.Add( UltraGanttViewPrintDocument.VerticalPageNumberToken );

			this.cmbTextCenter.SelectedIndex = 0;
			// Index 0 in the center combo is DatePrintedToken and index 1 in the right combo is
			// HorizontalPageNumberToken.
			this.cmbTextRight.SelectedIndex = 1;

			this.cmbAutoSize.DataSource = Enum.GetValues( typeof( Infragistics.Win.UltraWinGanttView.AutoSizeGrid ) );
			this.cmbAutoSize.SelectedIndex = 0;

			this.cmbTimelineAutoSize.DataSource = Enum.GetValues( typeof( AutoSizeTimelineColumns ) );
			this.cmbTimelineAutoSize.SelectedIndex = 0;

			this.cmbPrintColorStyle.DataSource = Enum.GetValues( typeof( ColorRenderMode ) );
			this.cmbPrintColorStyle.SelectedIndex = 0;
			
			// The number of columns repeated on every printed page is kept between 1 and 7.
			this.edPrintNoOfColumns.MinValue = 1;
			this.edPrintNoOfColumns.MaxValue = 7;

			this.chkExpandTasksonPrint.Checked = true;
		}

		private void btnPrintPreview_Click(object sender, System.EventArgs e)
		{
			this.ultraPrintPreviewDialog1.ShowDialog(this);
		}

		/// <summary>
		/// Value is unboxed to ShowLegend, so this relies on the combo holding an item from the
		/// enum data source set in Load.
		/// </summary>
		private void cmbShowLegend_ValueChanged(object sender, System.EventArgs e)
		{
			UltraComboEditor comboEditorShowLegend = (UltraComboEditor)sender;
			this.ultraGanttViewPrintDocument1.LegendSettings.ShowLegend = 
				(ShowLegend)comboEditorShowLegend.Value;
		}

		private void editDetailsAreaWidth_ValueChanged(object sender, System.EventArgs e)
		{
			UltraNumericEditor editor = (UltraNumericEditor)sender;
			this.ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaWidth = ((int)editor.Value);
		}

		/// <summary>
		/// Swaps the property grid to the appearance picked in the combo and shows its description
		/// in the label.
		/// </summary>
		private void cmbLegendAppearances_ValueChanged(object sender, System.EventArgs e)
		{
			UltraComboEditor comboEditorLegendAppearances = (UltraComboEditor)sender;
			string description;
			this.pgLegendAppearances.SelectedObject = RetrieveAppearanceBasedOnIndex( comboEditorLegendAppearances.SelectedIndex, out description);
			this.lblAppearance.Text = description;
		}

		/// <summary>
		/// Position 1 places RowNumber right after Name, which the designer put at position 0,
		/// instead of the position 12 set on the on-screen view's settings.
		/// </summary>
		private void ultraGanttViewPrintDocument1_InitializeGanttView(object sender, Infragistics.Win.UltraWinGanttView.Printing.InitializeGanttViewEventArgs e)
		{
			// Gantt view's RowNumber column is hidden by default and therefore we must make it
			// visible so we can print it.
			// 
			e.Control.GridSettings.ColumnSettings[TaskField.RowNumber].VisiblePosition = 1;
		}

		private void cmbAutoSize_ValueChanged(object sender, System.EventArgs e)
		{
			UltraComboEditor combo = (UltraComboEditor)sender;
			// Unboxes the combo's value to AutoSizeGrid, which works because the data source set
			// in Load is that enum's value array.
			this.ultraGanttViewPrintDocument1.AutoSizeGrid = (Infragistics.Win.UltraWinGanttView.AutoSizeGrid)combo.Value;
		}

		private void cmbPrintColorStyle_ValueChanged(object sender, System.EventArgs e)
		{
			UltraComboEditor combo = (UltraComboEditor)sender;
			this.ultraGanttViewPrintDocument1.PrintColorStyle = (ColorRenderMode)combo.Value;
		}

		private void edPrintNoOfColumns_ValueChanged(object sender, System.EventArgs e)
		{
			UltraNumericEditor editor = (UltraNumericEditor)sender;
			// The editor's range of 1 to 7 set in Load bounds the value passed on here.
			this.ultraGanttViewPrintDocument1.PrintXColumnsOnEveryPage = (int)editor.Value;
		}

		private void chkExpandTasksonPrint_CheckedChanged(object sender, System.EventArgs e)
		{
			UltraCheckEditor checkEditor = (UltraCheckEditor)sender;
			// The print document's ExpandAllTasks flag simply follows the check box state.
			if (checkEditor.Checked == true)
				this.ultraGanttViewPrintDocument1.ExpandAllTasks = true;
			else
				this.ultraGanttViewPrintDocument1.ExpandAllTasks = false;
		}

		private void cmbTextCenter_ValueChanged(object sender, System.EventArgs e)
		{
			UltraComboEditor comboEditor = (UltraComboEditor)sender;
			// The selected token string is stored as the details area's center text; the
			// right-hand combo below does the same for the right text.
			this.ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaSettings.TextCenter = comboEditor.Value.ToString();
		}

		private void cmbTextRight_ValueChanged(object sender, System.EventArgs e)
		{
			UltraComboEditor comboEditor = (UltraComboEditor)sender;
			this.ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaSettings.TextRight = comboEditor.Value.ToString();
		}

		private void cmbTimelineAutoSize_ValueChanged(object sender, System.EventArgs e)
		{
			UltraComboEditor combo = (UltraComboEditor)sender;
			// Unboxes to AutoSizeTimelineColumns, matching the enum data source given to this
			// combo in Load.
			this.ultraGanttViewPrintDocument1.AutoSizeTimelineColumns = (AutoSizeTimelineColumns)combo.Value;
		}

	}
}
