/*
 * A Windows Forms sample window that builds a small Gantt project at runtime in an Infragistics
 * calendar info object. Controls in a side panel change both the task data and the view's
 * settings. On load, the form styles itself, creates the project and a nested task tree, then sets
 * the starting values of the panel controls. Each control's change handler, wired in the
 * constructor, writes its value into the UltraGanttView's GridSettings, TimelineSettings or
 * TaskSettings. The task checkboxes add or remove resources, dependencies, constraints, percent
 * complete, deadlines and milestones on fixed task fields, and the bar-text combo drives four of
 * those checkboxes so the field shown on the bars has data.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraMessageBox;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGanttView;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.TaskUI;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTabs;
using Infragistics.Win.UltraWinForm;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinToolTip;

namespace GanttView
{
    /// <summary>
    /// Summary description for Form1.
    /// </summary>
    public class GanttView : System.Windows.Forms.Form
    {
        #region MEMBERS

        /// <summary>
        /// The project returned by Projects.Add in CreateProject.
        /// </summary>
        private Project _quarterlyProject;

        /// <summary>
        /// Key given to the project and passed when adding the two top-level tasks, which ties
        /// those tasks to it; child tasks are added through their parent and take no key.
        /// </summary>
        private const string ProjectKey = "projkey1";

        /// <summary>
        /// Task references filled in by CreateTasks and read by the checkbox handlers; they stay
        /// null until the Load handler has run, so a handler that touches them must not fire
        /// earlier.
        /// </summary>
        private Task    _requirementsTask;
        private Task    _visualDesign;

        private Task    _budgetTask;
        private Task    _teamTask;
        private Task    _redesign;
        private Task    _mockUp;
        private Task    _meetEngineer;
        private Task    _specReview;

        /// <summary>
        /// Container the designer passes to the non-visual components so Dispose can release them
        /// together.
        /// </summary>
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        private Infragistics.Win.Misc.UltraSplitter SplitterTop;
        private Infragistics.Win.Misc.UltraPanel PanelTop;
        private Infragistics.Win.Misc.UltraSplitter SplitterRight;
        private Infragistics.Win.Misc.UltraPanel PanelRight;
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        private Infragistics.Win.UltraWinGanttView.UltraGanttView ultraGanttView1;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl3;
        private Infragistics.Extension.SampleInfoControl sampleInfo;
        private Infragistics.Win.Misc.UltraGroupBox gbxDisableEditing;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkDisableAllTasks;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkDisablePercentComplete;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkDisableDuration;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkDisableDeadling;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkDeadline;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkPercentComplete;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkConstraint;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkDependences;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkResources;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl4;
        /// <summary>
        /// Holds the project, tasks and owners; CreateProject hands this same object to the gantt
        /// view as its CalendarInfo.
        /// </summary>
        private UltraCalendarInfo ultraCalendarInfo1;
        private UltraMessageBoxManager ultraMessageBoxManager1;
        private UltraToolTipManager ultraToolTipManager1;
        private UltraLabel lblSelectionOverlayColor;
        private UltraLabel lblSelectionOverlayBorder;
        private UltraCheckEditor chkDisableColumnMoving;
        private UltraTrackBar utbSelectionOverlayBorder;
        private UltraColorPicker ucpSelectionOverlayColor;
        private UltraComboEditor cmbRowSelectorStyle;
        /// <summary>
        /// Its two items choose whether the color picker sets the overlay border or the overlay
        /// fill.
        /// </summary>
        private UltraComboEditor cmbSelectionOverlay;
        private UltraCheckEditor chkExpandCollapseTasks;
        private UltraLabel lblBarText;
        private UltraLabel lblTaskDragOptions;
        private UltraLabel lblPercentComplete;
        private UltraTrackBar utbPercentComplete;
        private UltraLabel lblBarHeight;
        private UltraTrackBar utbBarHeight;
        private UltraComboEditor cmbBarText;
        private UltraComboEditor cmbTaskDragOptions;
        private UltraCheckEditor chkHeaderTextInterval;
        private UltraLabel lblColumnWidth;
        private UltraTrackBar utbColumnWidth;
        private UltraLabel lblFormatStyle;
        private UltraComboEditor cmbFormatStyle;
        private UltraLabel lblHeaderTextFormat;
        private UltraComboEditor cmbHeaderTextFormat;
        private UltraLabel lblChooseSelectionOverlay;
        private UltraLabel lblRowSelectorStyle;
        private UltraCheckEditor chkMilestone;
        private UltraCheckEditor chkStartDateTime;

        /// <summary>
        /// Localized strings for task names, owner names, tooltips, and the texts
        /// cmbBarText_SelectionChanged compares its selection against.
        /// </summary>
        private readonly System.Resources.ResourceManager _rm = Properties.Resources.ResourceManager;

        #endregion // MEMBERS

        #region CONSTRUCTORS

        /// <summary>
        /// Handlers are attached only after InitializeComponent, so the designer's property
        /// assignments cannot raise them before the calendar info and tasks exist.
        /// </summary>
        public GanttView()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();

            #region Infragistics Sample Initialization

            this.Load += new System.EventHandler(this.Form1Load);
            this.chkResources.CheckedChanged += new System.EventHandler(this.chkResources_CheckedChanged);
            this.chkDependences.CheckedChanged += new System.EventHandler(this.chkDependences_CheckedChanged);
            this.chkConstraint.CheckedChanged += new System.EventHandler(this.chkConstraint_CheckedChanged);
            this.chkPercentComplete.CheckedChanged += new System.EventHandler(this.chkPercentComplete_CheckedChanged);
            this.chkDeadline.CheckedChanged += new System.EventHandler(this.chkDeadline_CheckedChanged);
            this.chkMilestone.CheckedChanged += new System.EventHandler(this.chkMilestone_CheckedChanged);
            this.chkExpandCollapseTasks.CheckedChanged += new System.EventHandler(this.chkExpandCollapseTasks_CheckedChanged);
            this.chkDisableDeadling.CheckedChanged += new System.EventHandler(this.chkDisableDeadling_CheckedChanged);
            this.chkDisableDuration.CheckedChanged += new System.EventHandler(this.chkDisableDuration_CheckedChanged);
            this.chkDisablePercentComplete.CheckedChanged += new System.EventHandler(this.chkDisablePercentComplete_CheckedChanged);
            this.chkStartDateTime.CheckedChanged += new System.EventHandler(this.chkStartDateTime_CheckedChanged);
            this.chkDisableAllTasks.CheckedChanged += new System.EventHandler(this.chkDisableAllTasks_CheckedChanged);
            this.ucpSelectionOverlayColor.ColorChanged += new System.EventHandler(this.ucpSelectionOverlayColor_ColorChanged);
            this.chkHeaderTextInterval.CheckedChanged += new System.EventHandler(this.chkHeaderTextInterval_CheckedChanged);
            this.utbSelectionOverlayBorder.ValueChanged += new System.EventHandler(this.utbSelectionOverlayBorder_ValueChanged);
            this.chkDisableColumnMoving.CheckedChanged += new System.EventHandler(this.chkDisableColumnMoving_CheckedChanged);
            this.cmbRowSelectorStyle.SelectionChanged += new System.EventHandler(this.cmbRowSelectorStyle_SelectionChanged);
            this.cmbTaskDragOptions.SelectionChanged += new System.EventHandler(this.cmbTaskDragOptions_SelectionChanged);
            this.utbBarHeight.ValueChanged += new System.EventHandler(this.utbBarHeight_ValueChanged);
            this.utbPercentComplete.ValueChanged += new System.EventHandler(this.utbPercentComplete_ValueChanged);
            this.cmbBarText.SelectionChanged += new System.EventHandler(this.cmbBarText_SelectionChanged);
            this.cmbHeaderTextFormat.SelectionChanged += new System.EventHandler(this.cmbHeaderTextFormat_SelectionChanged);
            this.cmbFormatStyle.SelectionChanged += new System.EventHandler(this.cmbFormatStyle_SelectionChanged);
            this.utbColumnWidth.ValueChanged += new System.EventHandler(this.utbColumnWidth_ValueChanged);
            #endregion //Infragistics Sample Initialization

        }

        #endregion //CONSTRUCTORS

        #region Infragistics Sample Initialization

        /// <summary>
        /// Load-time setup in a fixed order: form chrome first, then the project, then its tasks,
        /// then the control values.
        /// </summary>
        void Form1Load(object sender, EventArgs e)
        {
            InitializeForm();

            // CreateProject must run before CreateTasks, because the top-level tasks are added
            // with ProjectKey, which CreateProject assigns to the project, and because the gantt
            // view gets its CalendarInfo there.
            this.CreateProject();
            this.CreateTasks();

            // Runs after CreateProject and CreateTasks, so the calendar info and task fields are
            // assigned when the value changes made there raise their handlers.
            InitializeSampleControls();
        }

        /// <summary>
        /// Checked adds four owners and gives one to each of four tasks; unchecked clears every
        /// owner from the calendar info, which is the same ultraCalendarInfo1 object AddResources
        /// fills.
        /// </summary>
        private void chkResources_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.chkResources.Checked)
            {
                this.AddResources();
            }
            else
            {
                this.ultraGanttView1.CalendarInfo.Owners.Clear();
            }
        }

        private void chkDependences_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.chkDependences.Checked)
            {
                this.AddDependencies();
            }
            else
            {
                // Only these two tasks receive dependencies in AddDependencies, so clearing both
                // removes every link it made.
                _teamTask.Dependencies.Clear();
                _mockUp.Dependencies.Clear();
            }
        }

        private void chkConstraint_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.chkConstraint.Checked)
            {

                this.AddConstraints();
            }
            else
            {
                // The off state returns both tasks to the default constraint.
                _budgetTask.Constraint= TaskConstraint.AsSoonAsPossible;
                _meetEngineer.Constraint = TaskConstraint.AsSoonAsPossible;
            }
        }

        private void chkPercentComplete_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.chkPercentComplete.Checked)
            {
                this.AddPercentComplete();
            }
            else
            {
                // Resets exactly the three tasks AddPercentComplete sets; other tasks keep their
                // values.
                this._budgetTask.PercentComplete = 0;
                this._teamTask.PercentComplete = 0;
                this._redesign.PercentComplete = 0;
            }
        }

        private void chkDeadline_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.chkDeadline.Checked)
            {
                this.AddDeadline();
            }
            else
            {
                // DateTime.MinValue is the value this form writes to undo AddDeadline, on the same
                // two tasks it sets.
                this._redesign.Deadline = DateTime.MinValue;
                this._specReview.Deadline = DateTime.MinValue;
            }
        }

        private void chkMilestone_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.chkMilestone.Checked)
            {
                this.AddMilestone();
            }
            else
            {
                // Unsets only the two tasks AddMilestone marks.
                this._teamTask.Milestone = false;
                this._redesign.Milestone = false;
            }
        }

        private void chkExpandCollapseTasks_CheckedChanged(object sender, System.EventArgs e)
        {
            if (this.chkExpandCollapseTasks.Checked)
            {
                // Acts on the task collection of the calendar info as a whole rather than on a
                // single task.
                this.ultraGanttView1.CalendarInfo.Tasks.ExpandAll();
            }
            else
            {
                this.ultraGanttView1.CalendarInfo.Tasks.CollapseAll();
            }
        }

        private void chkDisableDeadling_CheckedChanged(object sender, System.EventArgs e)
        {
            // Checked means editing is turned off; unchecking writes True explicitly rather than
            // restoring Default.
            this.ultraGanttView1.TaskSettings.AllowEditDeadline = this.chkDisableDeadling.Checked ? DefaultableBoolean.False : DefaultableBoolean.True;
        }

        private void chkDisableDuration_CheckedChanged(object sender, System.EventArgs e)
        {
            // Same inverted mapping as the deadline box, for duration.
            this.ultraGanttView1.TaskSettings.AllowEditDuration = this.chkDisableDuration.Checked ? DefaultableBoolean.False : DefaultableBoolean.True;
        }

        private void chkDisablePercentComplete_CheckedChanged(object sender, System.EventArgs e)
        {
            // Same inverted mapping, for percent complete.
            this.ultraGanttView1.TaskSettings.AllowEditPercentComplete = this.chkDisablePercentComplete.Checked ? DefaultableBoolean.False : DefaultableBoolean.True;
        }

        private void chkStartDateTime_CheckedChanged(object sender, System.EventArgs e)
        {
            // Same inverted mapping, for the start date and time.
            this.ultraGanttView1.TaskSettings.AllowEditStartDateTime = this.chkStartDateTime.Checked ? DefaultableBoolean.False : DefaultableBoolean.True;
        }

        private void chkDisableAllTasks_CheckedChanged(object sender, System.EventArgs e)
        {
            // Turns off task settings as a whole while checked, separately from the four per-field
            // boxes in the same group.
            this.ultraGanttView1.TaskSettings.Enabled = this.chkDisableAllTasks.Checked ? DefaultableBoolean.False : DefaultableBoolean.True;
        }

        private void ucpSelectionOverlayColor_ColorChanged(object sender, EventArgs e)
        {
            // The picker's target is chosen from the two designer-defined overlay items; with
            // fewer than two items the color is not applied at all.
            if(this.cmbSelectionOverlay.Items.Count < 2)
                return;

            // Item 0 routes the color to the overlay border and any other index, including -1 with
            // nothing selected, to the overlay fill; for example, picking a color while item 1 is
            // chosen colors the fill.
            if (this.cmbSelectionOverlay.SelectedIndex == 0)
            {
                this.ultraGanttView1.GridSettings.SelectionOverlayBorderColor = this.ucpSelectionOverlayColor.Color;
            }
            else
                this.ultraGanttView1.GridSettings.SelectionOverlayColor = this.ucpSelectionOverlayColor.Color;
        }

        private void chkHeaderTextInterval_CheckedChanged(object sender, EventArgs e)
        {
        }

        private void utbSelectionOverlayBorder_ValueChanged(object sender, EventArgs e)
        {
            UltraTrackBar tb = (UltraTrackBar)sender;
            // Thickness follows the track bar directly, within the 0 to 8 range set in
            // InitializeSampleControls.
            this.ultraGanttView1.GridSettings.SelectionOverlayBorderThickness = tb.Value;
        }

        private void chkDisableColumnMoving_CheckedChanged(object sender, EventArgs e)
        {
            UltraCheckEditor e1 = (UltraCheckEditor)sender;
            // Inverted: a checked box disallows column moving.
            this.ultraGanttView1.GridSettings.AllowColumnMoving = !e1.Checked;
        }

        private void cmbRowSelectorStyle_SelectionChanged(object sender, EventArgs e)
        {
            UltraComboEditor cmb = (UltraComboEditor)sender;
            // The list comes from Enum.GetValues, which returns values in numeric order, so the
            // position equals the enum value only while the enum's values run 0, 1, 2 and so on.
            this.ultraGanttView1.GridSettings.RowSelectorHeaderStyle = (RowSelectorHeaderStyle)cmb.SelectedIndex;
        }

        private void cmbTaskDragOptions_SelectionChanged(object sender, EventArgs e)
        {
            UltraComboEditor cmb = (UltraComboEditor)sender;
            // The selected item's bound enum value is applied to the drag actions.
            if (cmb.Value is BarDragActions)
                this.ultraGanttView1.TimelineSettings.AllowedDragActions = (BarDragActions)cmb.Value;
        }

        private void utbBarHeight_ValueChanged(object sender, EventArgs e)
        {
            UltraTrackBar tb = (UltraTrackBar)sender;
            // Bar height in the chart, limited to 6 through 15 and starting at 10.
            this.ultraGanttView1.TimelineSettings.BarSettings.BarHeight = tb.Value;
        }

        private void utbPercentComplete_ValueChanged(object sender, EventArgs e)
        {
            UltraTrackBar tb = (UltraTrackBar)sender;
            // Height of the percent-complete bar, limited to 2 through 12 and starting at 5; it
            // changes only drawing, not the tasks' percentages.
            this.ultraGanttView1.TimelineSettings.BarSettings.PercentCompleteBarHeight = tb.Value;
        }

        private void cmbBarText_SelectionChanged(object sender, EventArgs e)
        {
            UltraComboEditor cmb = (UltraComboEditor)sender;
            // Same position-to-value cast as the row selector combo, over BarTextField.
            this.ultraGanttView1.TimelineSettings.BarSettings.BarTextRight = (BarTextField)cmb.SelectedIndex;

            // Each linked task checkbox is set from whether the combo text equals its localized
            // field name, so the chosen field gets data and the other three are switched off,
            // running their handlers. For example, picking the deadline entry checks chkDeadline,
            // giving redesign a deadline five days out and spec review seven, while owners are
            // cleared, constraints return to as soon as possible and percent complete drops to 0.
            // Milestone and dependency boxes are not touched.
            this.chkResources.Checked = cmb.Text == this._rm.GetString("ResourceNames");
            this.chkPercentComplete.Checked = cmb.Text == this._rm.GetString("PercentComplete");
            this.chkConstraint.Checked = cmb.Text == this._rm.GetString("ConstraintDateTime");
            this.chkDeadline.Checked = cmb.Text == this._rm.GetString("Deadline");
        }

        private void cmbHeaderTextFormat_SelectionChanged(object sender, EventArgs e)
        {
            UltraComboEditor cmb = (UltraComboEditor)sender;
            // The header text format goes to the single additional interval only; with no
            // interval, or with two or more, the selection changes nothing.
            if (this.ultraGanttView1.TimelineSettings.AdditionalIntervals.Count == 1)
            {
                // The item's text itself is used as the format string.
                this.ultraGanttView1.TimelineSettings.AdditionalIntervals[0].HeaderTextFormat = cmb.Text;
            }
        }

        private void cmbFormatStyle_SelectionChanged(object sender, EventArgs e)
        {
            UltraComboEditor cmb = (UltraComboEditor)sender;
            if (this.ultraGanttView1.TimelineSettings.AdditionalIntervals.Count == 1)
            {
                // Same one-interval rule as the text format, with the item position cast to the
                // format style enum.
                this.ultraGanttView1.TimelineSettings.AdditionalIntervals[0].HeaderTextFormatStyle = (TimelineViewHeaderTextFormatStyle)cmb.SelectedIndex;
            }
        }

        private void utbColumnWidth_ValueChanged(object sender, EventArgs e)
        {
            UltraTrackBar tb = (UltraTrackBar)sender;
            // Converts the track bar value to an int column width, within the 35 to 315 range.
            this.ultraGanttView1.TimelineSettings.ColumnWidth = System.Convert.ToInt32(tb.Value);
        }

        /// <summary>
        /// Performs Initialization of the form.
        /// </summary>
        public void InitializeForm()
        {
            //  Set the caption
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            //  Set the splitter images
            System.Windows.Forms.FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null );

            // Provide sample info to the SampleInfoControl
            this.sampleInfo.SampleDescription  =   Resources.SamplesBrowser.SamplesBrowser.SampleDescription ;
            // The C# and VB source paths shown by the sample info viewer, and its title, come from
            // project resources.
            this.sampleInfo.CodeViewerFilePathCS=  Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB =  Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle=Properties.Resources.CodeViewerTitle ;

            // Removes the dotted focus rectangle from the tabs.
            this.ultraTabControl1.DrawFilter = new RemoveFocusRectangle();
        }

        private void InitializeSampleControls()
        {
            // Choosing overlay item 0 first makes the color set further down go to the overlay
            // border.
            this.cmbSelectionOverlay.SelectedIndex = 0;

            // Filling a combo from Enum.GetValues and then setting Value selects the matching enum
            // entry; that change can raise the SelectionChanged handler, which is why this method
            // runs after the tasks exist.
            this.cmbRowSelectorStyle.DataSource = System.Enum
                .GetValues(typeof(RowSelectorHeaderStyle));
            this.cmbRowSelectorStyle.Value = RowSelectorHeaderStyle.Default;

            this.cmbTaskDragOptions.DataSource = System.Enum
                .GetValues(typeof(BarDragActions));
            this.cmbTaskDragOptions.Value = BarDragActions.All;

            // Ranges are set before values so the values below fall inside them: bar height 10
            // sits in 6 to 15.
            this.utbBarHeight.MinValue = 6;
            this.utbBarHeight.MaxValue = 15;

            this.cmbBarText.DataSource = System.Enum
                .GetValues(typeof(BarTextField));
            // Starting at None: when this raises cmbBarText_SelectionChanged, the four linked task
            // checkboxes end up unchecked, so the project starts without resources, constraints,
            // percent complete or deadlines.
            this.cmbBarText.Value = BarTextField.None;

            this.utbPercentComplete.MinValue = 2;
            this.utbPercentComplete.MaxValue = 12;

            this.cmbFormatStyle.DataSource = System.Enum
                .GetValues(typeof(TimelineViewHeaderTextFormatStyle));
            this.cmbFormatStyle.Value = TimelineViewHeaderTextFormatStyle.Default;

            // Selects the first row selector style after the data source is bound.
            this.cmbRowSelectorStyle.SelectedIndex = 0;

            this.utbSelectionOverlayBorder.MinValue = 0;
            this.utbSelectionOverlayBorder.MaxValue = 8;
            // The picker's value is set to 0, which reaches the overlay border through
            // ucpSelectionOverlayColor_ColorChanged since item 0 was selected above.
            this.ucpSelectionOverlayColor.Value = 0;

            this.utbBarHeight.Value = 10;
            this.utbPercentComplete.Value = 5;

            this.chkHeaderTextInterval.Checked = true;
            // Starts with the tasks expanded, through the ExpandAll call in the handler.
            this.chkExpandCollapseTasks.Checked = true;

            this.chkHeaderTextInterval.Checked = true;
            // Fourth of the six header format items; its text becomes the additional interval's
            // format if exactly one interval exists.
            this.cmbHeaderTextFormat.SelectedIndex = 3;

            // Only the width range is set here; no starting width is assigned in this method.
            this.utbColumnWidth.MinValue = 35;
            this.utbColumnWidth.MaxValue = 315;

            //  Show columns that are hidden by default.
            this.ultraGanttView1.GridSettings.ColumnSettings[TaskField.PercentComplete].Visible
                = Infragistics.Win.DefaultableBoolean.True;

            this.ultraGanttView1.GridSettings.ColumnSettings[TaskField.Milestone].Visible
                = Infragistics.Win.DefaultableBoolean.True;

            this.ultraGanttView1.GridSettings.ColumnSettings[TaskField.Resources].Visible
                = Infragistics.Win.DefaultableBoolean.True;

            this.ultraGanttView1.GridSettings.ColumnSettings[TaskField.Dependencies].Visible
                = Infragistics.Win.DefaultableBoolean.True;

            this.ultraGanttView1.GridSettings.ColumnSettings[TaskField.Deadline].Visible
                = Infragistics.Win.DefaultableBoolean.True;

            // Each tooltip takes its text from resources and is enabled explicitly before being
            // attached through the tooltip manager.
            var utbBarHeightTooltip = new UltraToolTipInfo()
            {
                ToolTipText = this._rm.GetString("PercentBarHeightToolTip"),
                Enabled = DefaultableBoolean.True,
            };
            this.ultraToolTipManager1.SetUltraToolTip(this.utbBarHeight, utbBarHeightTooltip);

            var cmbTaskDragOptionsTooltip = new UltraToolTipInfo()
            {
                ToolTipText = this._rm.GetString("AllowedDragOptionToolTip"),
                Enabled = DefaultableBoolean.True,
            };
            this.ultraToolTipManager1.SetUltraToolTip(this.cmbTaskDragOptions, cmbTaskDragOptionsTooltip);

            var cmbBarTextTooltip = new UltraToolTipInfo()
            {
                ToolTipText = this._rm.GetString("BarTextRightToolTip"),
                Enabled = DefaultableBoolean.True,
            };
            this.ultraToolTipManager1.SetUltraToolTip(this.cmbBarText, cmbBarTextTooltip);

        }

        #endregion //Infragistics Sample Initialization
        #region  methods used to initialize the sample

        /// <summary>
        /// Creates a project at runtime.
        /// </summary>
        private void CreateProject()
        {
            // Adds the project with its start date at today, the same day the first tasks start.
            this._quarterlyProject = this.ultraCalendarInfo1.Projects.Add("QuartlerlyProject", DateTime.Today);

            //  Use a key to retrieve the added project later.
            this._quarterlyProject.Key = ProjectKey;

            //  initialize the gantt view with the calendar info object and add the project
            this.ultraGanttView1.CalendarInfo = this.ultraCalendarInfo1;

            // The view gets the project at position 1 of the calendar info's Projects collection,
            // looked up by index rather than by the reference or key just set.
            this.ultraGanttView1.Project = this.ultraGanttView1.CalendarInfo.Projects[1];
        }

        /// <summary>
        /// Adds the tasks to the project. 
        /// </summary>
        private void CreateTasks()
        {
            // Add two main tasks to the gantt view.
            this._requirementsTask = this.ultraCalendarInfo1.Tasks.Add(DateTime.Today, TimeSpan.FromDays(6), _rm.GetString("RequirementsTaskName"), ProjectKey);
            // Child tasks are added through the parent's Tasks collection, which nests them under
            // it; budget spans days 0 to 2 and team days 3 to 5 of the six-day requirements task.
            this._budgetTask = this._requirementsTask.Tasks.Add(DateTime.Today, TimeSpan.FromDays(2), _rm.GetString("BudgetTaskName"));
            this._teamTask = this._requirementsTask.Tasks.Add(DateTime.Today.AddDays(3), TimeSpan.FromDays(2), _rm.GetString("TeamTaskName"));

            // Second top-level task, eight days from today, holding redesign (days 0 to 3) and
            // mock-up (days 3 to 6).
            this._visualDesign = this.ultraCalendarInfo1.Tasks.Add(DateTime.Today, TimeSpan.FromDays(8), _rm.GetString("VisualDesignTaskName"), ProjectKey);
            this._redesign = this._visualDesign.Tasks.Add(DateTime.Today, TimeSpan.FromDays(3), _rm.GetString("RedesignWebsiteTaskName"));
            this._mockUp = this._visualDesign.Tasks.Add(DateTime.Today.AddDays(3), TimeSpan.FromDays(3), _rm.GetString("MockUpTaskName"));
            // Meet-engineer and spec-review nest one level deeper under mock-up, on days 3 and 4,
            // so the tree has three levels.
            this._meetEngineer = this._mockUp.Tasks.Add(DateTime.Today.AddDays(3), TimeSpan.FromDays(1), _rm.GetString("MeetEngTaskName"));
            this._specReview = this._mockUp.Tasks.Add(DateTime.Today.AddDays(4), TimeSpan.FromDays(1), _rm.GetString("SpecReviewTaskName"));
        }
        
        /// <summary>
        /// Add the resources to the tasks.
        /// </summary>
        private void AddResources()
        {
            // Each owner is created in the calendar info with a fixed key and a localized name,
            // then added to one task's Resources; budget, team, redesign and meet-engineer each
            // get one.
            Owner taskOwner = this.ultraCalendarInfo1.Owners.Add("budgetOwner", _rm.GetString("Philips"));
            this._budgetTask.Resources.Add(taskOwner);

            Owner teamTask = this.ultraCalendarInfo1.Owners.Add("teamTaskOwner", _rm.GetString("Mathew"));
            this._teamTask.Resources.Add(teamTask);

            Owner redisgnTask = this.ultraCalendarInfo1.Owners.Add("redisgnOwner", _rm.GetString("Maria"));
            this._redesign.Resources.Add(redisgnTask);

            Owner MeetEngTask = this.ultraCalendarInfo1.Owners.Add("MeetEngOwner", _rm.GetString("Robert"));
            this._meetEngineer.Resources.Add(MeetEngTask);
        }

        /// <summary>
        /// Add the dependencies to the tasks.
        /// </summary>
        private void AddDependencies()
        {
            // First remove any other dependencies between tasks.
            this._teamTask.Dependencies.Clear();
            this._mockUp.Dependencies.Clear();

            // Team may start only after budget finishes.
            this._teamTask.Dependencies.Add(_budgetTask, TaskDependencyType.FinishToStart);
            // Mock-up may start only after team finishes.
            this._mockUp.Dependencies.Add(_teamTask, TaskDependencyType.FinishToStart);
            // With this finish-to-finish link, mock-up may not finish before redesign finishes.
            this._mockUp.Dependencies.Add(_redesign, TaskDependencyType.FinishToFinish);
        }

        /// <summary>
        /// Add the constraints to the tasks.
        /// </summary>
        private void AddConstraints()
        {
            // Both tasks move from the default as-soon-as-possible constraint to
            // start-no-later-than; the off path in chkConstraint_CheckedChanged returns them.
            this._budgetTask.Constraint = TaskConstraint.StartNoLaterThan;
            this._meetEngineer.Constraint = TaskConstraint.StartNoLaterThan;
        }

        /// <summary>
        /// Add the percent complete to the tasks.
        /// </summary>
        private void AddPercentComplete()
        {
            // Fixed percentages for three tasks: 85, 60 and 35.
            this._budgetTask.PercentComplete = 85;
            this._teamTask.PercentComplete = 60;
            this._redesign.PercentComplete = 35;
        }

        /// <summary>
        /// Add the deadline to the tasks.
        /// </summary>
        private void AddDeadline()
        {
            // Deadlines relative to today: redesign, which runs days 0 to 3, gets day 5; spec
            // review, on day 4, gets day 7.
            this._redesign.Deadline = DateTime.Today.AddDays(5);
            this._specReview.Deadline = DateTime.Today.AddDays(7);
        }

        /// <summary>
        /// Add the milestone to the tasks.
        /// </summary>
        private void AddMilestone()
        {
            // Flags team and redesign as milestones; the Milestone column made visible in
            // InitializeSampleControls shows the flag.
            this._teamTask.Milestone = true;
            this._redesign.Milestone = true;
        }

        #endregion//methods used to initialize the sample

        #region Infragistics Sample Disposal

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // Only on an explicit dispose does the components container release what was created
            // with it: the form manager, calendar info, message box manager and tooltip manager.
            if (disposing)
            {
                if (this.components != null)
                {
                    this.components.Dispose();
                }
            }
            // Base disposal runs on both paths.
            base.Dispose(disposing);
        }


        #endregion //Infragistics Sample Disposal

        #region Windows Form Designer generated code
        
        // Required method for Designer support - do not modify
        // the contents of this method with the code editor.
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(GanttView));
            Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTabControl.UltraTab tab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab tab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab tab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab tab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem6 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem7 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem8 = new Infragistics.Win.ValueListItem();
            this.ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.chkMilestone = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkExpandCollapseTasks = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.gbxDisableEditing = new Infragistics.Win.Misc.UltraGroupBox();
            this.chkStartDateTime = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkDisableAllTasks = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkDisablePercentComplete = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkDisableDuration = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkDisableDeadling = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkDeadline = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkPercentComplete = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkConstraint = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkDependences = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkResources = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.lblRowSelectorStyle = new Infragistics.Win.Misc.UltraLabel();
            this.lblChooseSelectionOverlay = new Infragistics.Win.Misc.UltraLabel();
            this.lblSelectionOverlayColor = new Infragistics.Win.Misc.UltraLabel();
            this.lblSelectionOverlayBorder = new Infragistics.Win.Misc.UltraLabel();
            this.chkDisableColumnMoving = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.utbSelectionOverlayBorder = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.ucpSelectionOverlayColor = new Infragistics.Win.UltraWinEditors.UltraColorPicker();
            this.cmbRowSelectorStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cmbSelectionOverlay = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.lblBarText = new Infragistics.Win.Misc.UltraLabel();
            this.lblTaskDragOptions = new Infragistics.Win.Misc.UltraLabel();
            this.lblPercentComplete = new Infragistics.Win.Misc.UltraLabel();
            this.utbPercentComplete = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblBarHeight = new Infragistics.Win.Misc.UltraLabel();
            this.utbBarHeight = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.cmbBarText = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cmbTaskDragOptions = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraTabPageControl4 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.chkHeaderTextInterval = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.lblColumnWidth = new Infragistics.Win.Misc.UltraLabel();
            this.utbColumnWidth = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblFormatStyle = new Infragistics.Win.Misc.UltraLabel();
            this.cmbFormatStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblHeaderTextFormat = new Infragistics.Win.Misc.UltraLabel();
            this.cmbHeaderTextFormat = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.ultraGanttView1 = new Infragistics.Win.UltraWinGanttView.UltraGanttView();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this.ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
            this.ultraMessageBoxManager1 = new Infragistics.Win.UltraMessageBox.UltraMessageBoxManager(this.components);
            this.ultraToolTipManager1 = new Infragistics.Win.UltraWinToolTip.UltraToolTipManager(this.components);
            this.ultraTabPageControl3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkMilestone)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkExpandCollapseTasks)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxDisableEditing)).BeginInit();
            this.gbxDisableEditing.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkStartDateTime)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisableAllTasks)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisablePercentComplete)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisableDuration)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisableDeadling)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDeadline)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkPercentComplete)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkConstraint)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDependences)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkResources)).BeginInit();
            this.ultraTabPageControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisableColumnMoving)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbSelectionOverlayBorder)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpSelectionOverlayColor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbRowSelectorStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbSelectionOverlay)).BeginInit();
            this.ultraTabPageControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbPercentComplete)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbBarHeight)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbBarText)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbTaskDragOptions)).BeginInit();
            this.ultraTabPageControl4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkHeaderTextInterval)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbColumnWidth)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbFormatStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbHeaderTextFormat)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGanttView1)).BeginInit();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraTabPageControl3
            // 
            this.ultraTabPageControl3.Controls.Add(this.chkMilestone);
            this.ultraTabPageControl3.Controls.Add(this.chkExpandCollapseTasks);
            this.ultraTabPageControl3.Controls.Add(this.gbxDisableEditing);
            this.ultraTabPageControl3.Controls.Add(this.chkDeadline);
            this.ultraTabPageControl3.Controls.Add(this.chkPercentComplete);
            this.ultraTabPageControl3.Controls.Add(this.chkConstraint);
            this.ultraTabPageControl3.Controls.Add(this.chkDependences);
            this.ultraTabPageControl3.Controls.Add(this.chkResources);
            resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
            this.ultraTabPageControl3.Name = "ultraTabPageControl3";
            // 
            // chkMilestone
            // 
            resources.ApplyResources(this.chkMilestone, "chkMilestone");
            this.chkMilestone.Name = "chkMilestone";
            // 
            // chkExpandCollapseTasks
            // 
            resources.ApplyResources(this.chkExpandCollapseTasks, "chkExpandCollapseTasks");
            this.chkExpandCollapseTasks.Name = "chkExpandCollapseTasks";
            // 
            // gbxDisableEditing
            // 
            resources.ApplyResources(this.gbxDisableEditing, "gbxDisableEditing");
            this.gbxDisableEditing.Controls.Add(this.chkStartDateTime);
            this.gbxDisableEditing.Controls.Add(this.chkDisableAllTasks);
            this.gbxDisableEditing.Controls.Add(this.chkDisablePercentComplete);
            this.gbxDisableEditing.Controls.Add(this.chkDisableDuration);
            this.gbxDisableEditing.Controls.Add(this.chkDisableDeadling);
            this.gbxDisableEditing.Name = "gbxDisableEditing";
            // 
            // chkStartDateTime
            // 
            resources.ApplyResources(this.chkStartDateTime, "chkStartDateTime");
            this.chkStartDateTime.Name = "chkStartDateTime";
            // 
            // chkDisableAllTasks
            // 
            resources.ApplyResources(this.chkDisableAllTasks, "chkDisableAllTasks");
            this.chkDisableAllTasks.Name = "chkDisableAllTasks";
            // 
            // chkDisablePercentComplete
            // 
            resources.ApplyResources(this.chkDisablePercentComplete, "chkDisablePercentComplete");
            this.chkDisablePercentComplete.Name = "chkDisablePercentComplete";
            // 
            // chkDisableDuration
            // 
            resources.ApplyResources(this.chkDisableDuration, "chkDisableDuration");
            this.chkDisableDuration.Name = "chkDisableDuration";
            // 
            // chkDisableDeadling
            // 
            resources.ApplyResources(this.chkDisableDeadling, "chkDisableDeadling");
            this.chkDisableDeadling.Name = "chkDisableDeadling";
            // 
            // chkDeadline
            // 
            resources.ApplyResources(this.chkDeadline, "chkDeadline");
            this.chkDeadline.Name = "chkDeadline";
            // 
            // chkPercentComplete
            // 
            resources.ApplyResources(this.chkPercentComplete, "chkPercentComplete");
            this.chkPercentComplete.Name = "chkPercentComplete";
            // 
            // chkConstraint
            // 
            resources.ApplyResources(this.chkConstraint, "chkConstraint");
            this.chkConstraint.Name = "chkConstraint";
            // 
            // chkDependences
            // 
            resources.ApplyResources(this.chkDependences, "chkDependences");
            this.chkDependences.Name = "chkDependences";
            // 
            // chkResources
            // 
            resources.ApplyResources(this.chkResources, "chkResources");
            this.chkResources.Name = "chkResources";
            // 
            // ultraTabPageControl1
            // 
            this.ultraTabPageControl1.Controls.Add(this.lblRowSelectorStyle);
            this.ultraTabPageControl1.Controls.Add(this.lblChooseSelectionOverlay);
            this.ultraTabPageControl1.Controls.Add(this.lblSelectionOverlayColor);
            this.ultraTabPageControl1.Controls.Add(this.lblSelectionOverlayBorder);
            this.ultraTabPageControl1.Controls.Add(this.chkDisableColumnMoving);
            this.ultraTabPageControl1.Controls.Add(this.utbSelectionOverlayBorder);
            this.ultraTabPageControl1.Controls.Add(this.ucpSelectionOverlayColor);
            this.ultraTabPageControl1.Controls.Add(this.cmbRowSelectorStyle);
            this.ultraTabPageControl1.Controls.Add(this.cmbSelectionOverlay);
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            // 
            // lblRowSelectorStyle
            // 
            resources.ApplyResources(this.lblRowSelectorStyle, "lblRowSelectorStyle");
            this.lblRowSelectorStyle.Name = "lblRowSelectorStyle";
            // 
            // lblChooseSelectionOverlay
            // 
            resources.ApplyResources(this.lblChooseSelectionOverlay, "lblChooseSelectionOverlay");
            this.lblChooseSelectionOverlay.Name = "lblChooseSelectionOverlay";
            // 
            // lblSelectionOverlayColor
            // 
            resources.ApplyResources(this.lblSelectionOverlayColor, "lblSelectionOverlayColor");
            this.lblSelectionOverlayColor.Name = "lblSelectionOverlayColor";
            // 
            // lblSelectionOverlayBorder
            // 
            resources.ApplyResources(this.lblSelectionOverlayBorder, "lblSelectionOverlayBorder");
            this.lblSelectionOverlayBorder.Name = "lblSelectionOverlayBorder";
            // 
            // chkDisableColumnMoving
            // 
            resources.ApplyResources(this.chkDisableColumnMoving, "chkDisableColumnMoving");
            this.chkDisableColumnMoving.Name = "chkDisableColumnMoving";
            // 
            // utbSelectionOverlayBorder
            // 
            resources.ApplyResources(this.utbSelectionOverlayBorder, "utbSelectionOverlayBorder");
            this.utbSelectionOverlayBorder.Name = "utbSelectionOverlayBorder";
            // 
            // ucpSelectionOverlayColor
            // 
            resources.ApplyResources(this.ucpSelectionOverlayColor, "ucpSelectionOverlayColor");
            this.ucpSelectionOverlayColor.Name = "ucpSelectionOverlayColor";
            // 
            // cmbRowSelectorStyle
            // 
            resources.ApplyResources(this.cmbRowSelectorStyle, "cmbRowSelectorStyle");
            this.cmbRowSelectorStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            this.cmbRowSelectorStyle.Name = "cmbRowSelectorStyle";
            // 
            // cmbSelectionOverlay
            // 
            resources.ApplyResources(this.cmbSelectionOverlay, "cmbSelectionOverlay");
            this.cmbSelectionOverlay.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            valueListItem1.DataValue = "ValueListItem0";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            this.cmbSelectionOverlay.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2});
            this.cmbSelectionOverlay.Name = "cmbSelectionOverlay";
            // 
            // ultraTabPageControl2
            // 
            this.ultraTabPageControl2.Controls.Add(this.lblBarText);
            this.ultraTabPageControl2.Controls.Add(this.lblTaskDragOptions);
            this.ultraTabPageControl2.Controls.Add(this.lblPercentComplete);
            this.ultraTabPageControl2.Controls.Add(this.utbPercentComplete);
            this.ultraTabPageControl2.Controls.Add(this.lblBarHeight);
            this.ultraTabPageControl2.Controls.Add(this.utbBarHeight);
            this.ultraTabPageControl2.Controls.Add(this.cmbBarText);
            this.ultraTabPageControl2.Controls.Add(this.cmbTaskDragOptions);
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";
            // 
            // lblBarText
            // 
            resources.ApplyResources(this.lblBarText, "lblBarText");
            this.lblBarText.Name = "lblBarText";
            // 
            // lblTaskDragOptions
            // 
            resources.ApplyResources(this.lblTaskDragOptions, "lblTaskDragOptions");
            this.lblTaskDragOptions.Name = "lblTaskDragOptions";
            // 
            // lblPercentComplete
            // 
            resources.ApplyResources(this.lblPercentComplete, "lblPercentComplete");
            this.lblPercentComplete.Name = "lblPercentComplete";
            // 
            // utbPercentComplete
            // 
            resources.ApplyResources(this.utbPercentComplete, "utbPercentComplete");
            this.utbPercentComplete.Name = "utbPercentComplete";
            // 
            // lblBarHeight
            // 
            resources.ApplyResources(this.lblBarHeight, "lblBarHeight");
            this.lblBarHeight.Name = "lblBarHeight";
            // 
            // utbBarHeight
            // 
            resources.ApplyResources(this.utbBarHeight, "utbBarHeight");
            this.utbBarHeight.Name = "utbBarHeight";
            // 
            // cmbBarText
            // 
            resources.ApplyResources(this.cmbBarText, "cmbBarText");
            this.cmbBarText.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            this.cmbBarText.Name = "cmbBarText";
            // 
            // cmbTaskDragOptions
            // 
            resources.ApplyResources(this.cmbTaskDragOptions, "cmbTaskDragOptions");
            this.cmbTaskDragOptions.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            this.cmbTaskDragOptions.Name = "cmbTaskDragOptions";
            // 
            // ultraTabPageControl4
            // 
            this.ultraTabPageControl4.Controls.Add(this.chkHeaderTextInterval);
            this.ultraTabPageControl4.Controls.Add(this.lblColumnWidth);
            this.ultraTabPageControl4.Controls.Add(this.utbColumnWidth);
            this.ultraTabPageControl4.Controls.Add(this.lblFormatStyle);
            this.ultraTabPageControl4.Controls.Add(this.cmbFormatStyle);
            this.ultraTabPageControl4.Controls.Add(this.lblHeaderTextFormat);
            this.ultraTabPageControl4.Controls.Add(this.cmbHeaderTextFormat);
            resources.ApplyResources(this.ultraTabPageControl4, "ultraTabPageControl4");
            this.ultraTabPageControl4.Name = "ultraTabPageControl4";
            // 
            // chkHeaderTextInterval
            // 
            resources.ApplyResources(this.chkHeaderTextInterval, "chkHeaderTextInterval");
            this.chkHeaderTextInterval.Name = "chkHeaderTextInterval";
            // 
            // lblColumnWidth
            // 
            resources.ApplyResources(this.lblColumnWidth, "lblColumnWidth");
            this.lblColumnWidth.Name = "lblColumnWidth";
            // 
            // utbColumnWidth
            // 
            resources.ApplyResources(this.utbColumnWidth, "utbColumnWidth");
            this.utbColumnWidth.Name = "utbColumnWidth";
            // 
            // lblFormatStyle
            // 
            resources.ApplyResources(this.lblFormatStyle, "lblFormatStyle");
            this.lblFormatStyle.Name = "lblFormatStyle";
            // 
            // cmbFormatStyle
            // 
            resources.ApplyResources(this.cmbFormatStyle, "cmbFormatStyle");
            this.cmbFormatStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            this.cmbFormatStyle.Name = "cmbFormatStyle";
            // 
            // lblHeaderTextFormat
            // 
            resources.ApplyResources(this.lblHeaderTextFormat, "lblHeaderTextFormat");
            this.lblHeaderTextFormat.Name = "lblHeaderTextFormat";
            // 
            // cmbHeaderTextFormat
            // 
            resources.ApplyResources(this.cmbHeaderTextFormat, "cmbHeaderTextFormat");
            this.cmbHeaderTextFormat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            valueListItem3.DataValue = "ValueListItem0";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            valueListItem4.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem4, "valueListItem4");
            valueListItem4.ForceApplyResources = "";
            valueListItem5.DataValue = "ValueListItem2";
            resources.ApplyResources(valueListItem5, "valueListItem5");
            valueListItem5.ForceApplyResources = "";
            valueListItem6.DataValue = "ValueListItem3";
            resources.ApplyResources(valueListItem6, "valueListItem6");
            valueListItem6.ForceApplyResources = "";
            valueListItem7.DataValue = "ValueListItem4";
            resources.ApplyResources(valueListItem7, "valueListItem7");
            valueListItem7.ForceApplyResources = "";
            valueListItem8.DataValue = "ValueListItem5";
            resources.ApplyResources(valueListItem8, "valueListItem8");
            valueListItem8.ForceApplyResources = "";
            this.cmbHeaderTextFormat.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem3,
            valueListItem4,
            valueListItem5,
            valueListItem6,
            valueListItem7,
            valueListItem8});
            this.cmbHeaderTextFormat.Name = "cmbHeaderTextFormat";
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Office2013;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // _CardView_UltraFormManager_Dock_Area_Left
            // 
            this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left");
            this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
            // 
            // _CardView_UltraFormManager_Dock_Area_Right
            // 
            this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
            this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right");
            this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
            // 
            // _CardView_UltraFormManager_Dock_Area_Top
            // 
            this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
            this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top");
            this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
            // 
            // _CardView_UltraFormManager_Dock_Area_Bottom
            // 
            this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
            this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom");
            this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
            // 
            // MainPanel
            // 
            // 
            // MainPanel.ClientArea
            // 
            this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterRight);
            this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
            this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
            resources.ApplyResources(this.MainPanel, "MainPanel");
            this.MainPanel.Name = "MainPanel";
            // 
            // PanelCenter
            // 
            this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelCenter.ClientArea
            // 
            this.PanelCenter.ClientArea.Controls.Add(this.ultraGanttView1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // ultraGanttView1
            // 
            resources.ApplyResources(this.ultraGanttView1, "ultraGanttView1");
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Constraint").VisiblePosition = 6;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("ConstraintDateTime").VisiblePosition = 7;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Dependencies").VisiblePosition = 4;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Deadline").VisiblePosition = 8;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Duration").VisiblePosition = 1;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("EndDateTime").VisiblePosition = 3;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Milestone").VisiblePosition = 9;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Name").VisiblePosition = 0;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Notes").VisiblePosition = 10;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("PercentComplete").VisiblePosition = 11;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Resources").VisiblePosition = 5;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("StartDateTime").VisiblePosition = 2;
            this.ultraGanttView1.GridSettings.ColumnSettings.GetValue("RowNumber").VisiblePosition = 12;
            this.ultraGanttView1.Name = "ultraGanttView1";
            this.ultraGanttView1.VerticalSplitterMinimumResizeWidth = 10;
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 250;
            // 
            // PanelRight
            // 
            this.PanelRight.AutoScroll = true;
            this.PanelRight.AutoScrollMinSize = new System.Drawing.Size(0, 450);
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.ultraTabControl1);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // ultraTabControl1
            // 
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            appearance23.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            this.ultraTabControl1.Appearance = appearance23;
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl2);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl3);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl4);
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            this.ultraTabControl1.SpaceBeforeTabs = new Infragistics.Win.DefaultableInteger(0);
            this.ultraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop;
            tab1.Key = "Tasks";
            tab1.TabPage = this.ultraTabPageControl3;
            resources.ApplyResources(tab1, "ultraTab3");
            tab1.ForceApplyResources = "";
            tab2.Key = "GridView";
            tab2.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(tab2, "ultraTab1");
            tab2.ForceApplyResources = "";
            tab3.Key = "ChartView";
            tab3.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(tab3, "ultraTab2");
            tab3.ForceApplyResources = "";
            tab4.Key = "Timeline";
            tab4.TabPage = this.ultraTabPageControl4;
            resources.ApplyResources(tab4, "ultraTab4");
            tab4.ForceApplyResources = "";
            this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            tab1,
            tab2,
            tab3,
            tab4});
            this.ultraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal;
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // SplitterTop
            // 
            this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 100;
            // 
            // PanelTop
            // 
            this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelTop.ClientArea
            // 
            this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
            resources.ApplyResources(this.PanelTop, "PanelTop");
            this.PanelTop.Name = "PanelTop";
            this.PanelTop.Tag = "Top";
            // 
            // sampleInfo
            // 
            this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.sampleInfo, "sampleInfo");
            this.sampleInfo.Name = "sampleInfo";
            this.sampleInfo.SampleCodeCSharp = "";
            this.sampleInfo.SampleCodeVBasic = "";
            this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
            this.sampleInfo.SampleTitle = "Code Sample Viewer";
            // 
            // ultraCalendarInfo1
            // 
            this.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = this;
            this.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = this;
            // 
            // ultraMessageBoxManager1
            // 
            this.ultraMessageBoxManager1.ContainingControl = this;
            // 
            // ultraToolTipManager1
            // 
            this.ultraToolTipManager1.ContainingControl = this;
            // 
            // GanttView
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "GanttView";
            this.ultraTabPageControl3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkMilestone)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkExpandCollapseTasks)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxDisableEditing)).EndInit();
            this.gbxDisableEditing.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkStartDateTime)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisableAllTasks)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisablePercentComplete)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisableDuration)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisableDeadling)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDeadline)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkPercentComplete)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkConstraint)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkDependences)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkResources)).EndInit();
            this.ultraTabPageControl1.ResumeLayout(false);
            this.ultraTabPageControl1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkDisableColumnMoving)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbSelectionOverlayBorder)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ucpSelectionOverlayColor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbRowSelectorStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbSelectionOverlay)).EndInit();
            this.ultraTabPageControl2.ResumeLayout(false);
            this.ultraTabPageControl2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbPercentComplete)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbBarHeight)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbBarText)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbTaskDragOptions)).EndInit();
            this.ultraTabPageControl4.ResumeLayout(false);
            this.ultraTabPageControl4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkHeaderTextInterval)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbColumnWidth)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbFormatStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbHeaderTextFormat)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGanttView1)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        #endregion //Windows Form Designer generated code
    }
}
