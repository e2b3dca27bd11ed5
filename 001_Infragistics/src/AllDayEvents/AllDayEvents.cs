/*
 * Shows a schedule day view filled with all-day appointments, with a side panel that changes how
 * the all-day area scrolls and its preferred maximum height. The constructor builds the controls
 * and then hooks Load and the two editors' ValueChanged events. On Load, InitializeForm sets the
 * caption and sample text and then calls InitializeDayView. InitializeDayView names the owners,
 * selects the first scrolling option and fills appointments for every visible owner.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinSchedule;

namespace AllDayEvents
{
    /// <summary>
    /// Sample showing all day events inside Day view control.
    /// </summary>
    public class AllDayEvents : Form
    {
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
        private Infragistics.Win.UltraWinSchedule.UltraDayView ultraDayView1;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarInfo ultraCalendarInfo1;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarLook ultraCalendarLook1;
        private Infragistics.Win.Misc.UltraLabel lblPreferedMaxHeight;
        private Infragistics.Win.Misc.UltraLabel lblAllDayEventScrolling;
        private Infragistics.Win.UltraWinEditors.UltraNumericEditor numPreferredMaxHeight;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbScrolling;
        private Infragistics.Extension.SampleInfoControl sampleInfo;

        public AllDayEvents()
        {
            InitializeComponent();

            // Handlers are attached after InitializeComponent because the controls they use must
            // already exist.
            Load += Form1Load;
            cmbScrolling.ValueChanged += cmbScrolling_ValueChanged;
            numPreferredMaxHeight.ValueChanged += numPreferredMaxHeight_ValueChanged;
        }

        private void Form1Load(Object sender, EventArgs e)
        {
            InitializeForm();
        }

        private void cmbScrolling_ValueChanged(Object sender, EventArgs e)
        {
            var comboBox = cmbScrolling;
            if (comboBox != null)
                ultraDayView1.AllDayEventAreaScrolling = (AllDayEventAreaScrolling) comboBox.SelectedIndex;
        }

        private void numPreferredMaxHeight_ValueChanged(Object sender, EventArgs e)
        {
            // Value is typed as object, so Convert.ToInt32 turns the editor's number into the int
            // the day view takes.
            ultraDayView1.AllDayEventAreaPreferredMaxHeight = Convert.ToInt32(numPreferredMaxHeight.Value);
        }

        #region Initialize

        public void InitializeForm()
        {
            // Apply the formatting to the form.
            ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            System.Windows.Forms.FormManager.LoadImagesFor(this, SplitterTop, SplitterRight);

            // Assigning description and code to the sample info
            sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            InitializeDayView();
        }

        public void InitializeDayView()
        {
            ultraCalendarInfo1.Owners.UnassignedOwner.Name = Properties.Resources.DayView_Unsigned_Owner;
            ultraCalendarInfo1.Owners.Add(Properties.Resources.DayView_Other_Owner_1,
                                          Properties.Resources.DayView_Other_Owner_1);

            // Choosing index 0 can raise cmbScrolling_ValueChanged, which sends the None option to
            // the day view.
            cmbScrolling.SelectedIndex = 0;
            // Fifteen events are created for each visible owner, so the all-day area overflows and
            // the scrolling settings have a visible effect.
            AddAllDayEvents(15);
        }

        #endregion Initialize

        #region Events operations

        private void AddAllDayEvents(int count)
        {
            var calendarInfo = ultraDayView1.CalendarInfo;
            // Clearing first means a repeated call replaces the events instead of adding
            // duplicates.
            calendarInfo.Appointments.Clear();

            DateTime start = DateTime.Today;
            // The end is one second before midnight, so each event covers only today, from
            // 00:00:00 to 23:59:59.
            DateTime end = DateTime.Today.AddDays(1).Subtract(TimeSpan.FromSeconds(1));
            foreach (var owner in ultraDayView1.CalendarInfo.VisibleOwners)
            {
                for (int i = 0; i < count; i++)
                {
                    // The subject joins the resource text, a one-based index and the owner name,
                    // for example "Event: 1 - Owner".
                    var appointment = new Appointment(start, end)
                                          {
                                              AllDayEvent = true,
                                              Subject =
                                                  string.Format(
                                                      "{0}: {1} - {2}",
                                                      Properties.Resources.DayView_Event, i + 1, owner.Name)
                                          };
                    // Setting the owner places the event under that owner's column in the day
                    // view.
                    appointment.Owner = owner;
                    calendarInfo.Appointments.Add(appointment);
                }
            }
        }

        #endregion Events operations

        protected override void Dispose(bool disposing)
        {
            // components holds the form manager, calendar info and calendar look, so they are
            // disposed together with the form.
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Layout is suspended while the controls are built and positioned from the resource file,
        /// and resumed in reverse order at the end.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(AllDayEvents));
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            _CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            _CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            _CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            _CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            MainPanel = new Infragistics.Win.Misc.UltraPanel();
            PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            ultraDayView1 = new Infragistics.Win.UltraWinSchedule.UltraDayView();
            SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            PanelRight = new Infragistics.Win.Misc.UltraPanel();
            lblPreferedMaxHeight = new Infragistics.Win.Misc.UltraLabel();
            lblAllDayEventScrolling = new Infragistics.Win.Misc.UltraLabel();
            numPreferredMaxHeight = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            cmbScrolling = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            PanelTop = new Infragistics.Win.Misc.UltraPanel();
            sampleInfo = new Infragistics.Extension.SampleInfoControl();
            ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
            ultraCalendarLook1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarLook(this.components);
            ((System.ComponentModel.ISupportInitialize)(ultraFormManager1)).BeginInit();
            MainPanel.ClientArea.SuspendLayout();
            MainPanel.SuspendLayout();
            PanelCenter.ClientArea.SuspendLayout();
            PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(ultraDayView1)).BeginInit();
            PanelRight.ClientArea.SuspendLayout();
            PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(numPreferredMaxHeight)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(cmbScrolling)).BeginInit();
            PanelTop.ClientArea.SuspendLayout();
            PanelTop.SuspendLayout();
            this.SuspendLayout();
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
            this.PanelCenter.ClientArea.Controls.Add(this.ultraDayView1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // ultraDayView1
            // 
            resources.ApplyResources(this.ultraDayView1, "ultraDayView1");
            this.ultraDayView1.Name = "ultraDayView1";
            this.ultraDayView1.CalendarInfo = this.ultraCalendarInfo1;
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
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.lblPreferedMaxHeight);
            this.PanelRight.ClientArea.Controls.Add(this.lblAllDayEventScrolling);
            this.PanelRight.ClientArea.Controls.Add(this.numPreferredMaxHeight);
            this.PanelRight.ClientArea.Controls.Add(this.cmbScrolling);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // lblPreferedMaxHeight
            // 
            resources.ApplyResources(this.lblPreferedMaxHeight, "lblPreferedMaxHeight");
            this.lblPreferedMaxHeight.Name = "lblPreferedMaxHeight";
            // 
            // lblAllDayEventScrolling
            // 
            resources.ApplyResources(this.lblAllDayEventScrolling, "lblAllDayEventScrolling");
            this.lblAllDayEventScrolling.Name = "lblAllDayEventScrolling";
            // 
            // numPreferredMaxHeight
            // 
            resources.ApplyResources(this.numPreferredMaxHeight, "numPreferredMaxHeight");
            this.numPreferredMaxHeight.Name = "numPreferredMaxHeight";
            this.numPreferredMaxHeight.PromptChar = ' ';
            // 
            // cmbScrolling
            // 
            resources.ApplyResources(this.cmbScrolling, "cmbScrolling");
            valueListItem1.DataValue = "None";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "ScrollButtons";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            valueListItem3.DataValue = "ScrollBars";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            valueListItem4.DataValue = "ScrollButtonsAndScrollBars";
            resources.ApplyResources(valueListItem4, "valueListItem4");
            valueListItem4.ForceApplyResources = "";
            this.cmbScrolling.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3,
            valueListItem4});
            this.cmbScrolling.Name = "cmbScrolling";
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
            // AllDayEvents
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "AllDayEvents";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraDayView1)).EndInit();
            PanelRight.ClientArea.ResumeLayout(false);
            PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.numPreferredMaxHeight)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbScrolling)).EndInit();
            PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

        }
    }
}
