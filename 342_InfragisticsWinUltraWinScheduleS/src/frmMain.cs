/*
 * Builds a form where a day view, a timeline view and a multi-month view share one calendar info
 * and one look, with two owners shown side by side. The constructor runs the designer setup first
 * and then InitializeUI. InitializeUI wires the shared objects, adds the owners, puts a time-slot
 * interval menu on the day view and subscribes to the appointment-dialog event. The event handler
 * cancels the built-in appointment dialog and opens a reused settings form for the owner and time
 * under the mouse. Clicks on the menu change the day view's slot interval and keep one item
 * checked.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule.Samples.Properties;
using Infragistics.Shared;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win;
using System.Globalization;

namespace Infragistics.Win.UltraWinSchedule.Samples
{
    /// <summary>
    /// Sample that demonstrates how to override Owners calendar from dialogs during DateSettings feature.
    /// </summary>
    public class frmMain : Form
    {
        private UltraCalendarInfo calendarInfo;
        private UltraCalendarLook calendarLook;
        /// <summary>
        /// Stays null until the first double-click creates it, and that same instance is reused on
        /// every later double-click.
        /// </summary>
        private frmOwnerTimeSlotSettings timeSlotSettingsForm;
        /// <summary>
        /// This may still be null after designer setup, so InitializeUI creates it before it is
        /// needed to own the calendar info and look.
        /// </summary>
        private System.ComponentModel.IContainer components;
        private UltraMonthViewMulti monthViewMulti;
        private UltraDayView dayView;
        private System.Windows.Forms.Label lblDescription;
        private System.Windows.Forms.TabControl tabControl1;
        private System.Windows.Forms.TabPage tpDayView;
        private System.Windows.Forms.TabPage tpTimelineView;
        private UltraTimelineView timelineView;
        

        public frmMain()
        {
            //
            // Required for Windows Form Designer support
            //
            this.InitializeComponent();

            //
            // Init UI
            //
            this.InitializeUI();
        }

        private void InitializeUI()
        {
            // Calendar Info 
            if (this.components == null)
                this.components = new System.ComponentModel.Container();
            // Passing the container makes the calendar info and look part of the form's
            // components, so Dispose releases them along with the form.
            this.calendarInfo = new UltraCalendarInfo(this.components);
            this.calendarLook = new UltraCalendarLook(this.components);

            // Persist Calendar Info and Look into other controls
            this.dayView.CalendarInfo = calendarInfo;
            this.monthViewMulti.CalendarInfo = calendarInfo;
            this.timelineView.CalendarInfo = calendarInfo;

            this.dayView.CalendarLook = calendarLook;
            this.monthViewMulti.CalendarLook = calendarLook;
            this.timelineView.CalendarLook = calendarLook;

            // One style set on the shared look applies to all three views at once.
            this.calendarLook.ViewStyle = ViewStyle.Office2010;
            

            // Set Day View Grouping by Owners style
            this.dayView.GroupingStyle = DayViewGroupingStyle.GroupByOwners;

            // Set Timeline View Owner Grouping style to prevent merging
            this.timelineView.OwnerGroupingStyle = TimelineViewOwnerGroupingStyle.Classic;
            
            // Populate Owners 
            this.calendarInfo.Owners.Add("OneCalendar", Resources.OneCalendar);
            this.calendarInfo.Owners.Add("AnotherCalendar", Resources.AnotherCalendar);

            // Hide Unassigned Owner to keep UI simple
            this.calendarInfo.Owners.UnassignedOwner.Visible = false;

            // Initializing the Day View's time slot interval context menu
            this.SetupContextMenu();

            // Turning off ClickToAdd indicator
            this.dayView.ShowClickToAddIndicator = DefaultableBoolean.False;

            // Adding Date Header Logic to Timeline View
            DateInterval dateInterval = new DateInterval(1, DateIntervalUnits.Days);
            // Headers of the extra one-day interval use the current culture's long date pattern,
            // so their text follows the user's locale.
            dateInterval.HeaderTextFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern;
            this.timelineView.AdditionalIntervals.Add(dateInterval);

            // Scrolls the timeline so that 8 AM today is on screen when the form first opens.
            this.timelineView.EnsureDateTimeVisible(DateTime.Today.AddHours(8));

            //Handle Appointment dialog display from users.
            this.calendarInfo.BeforeDisplayAppointmentDialog += new DisplayAppointmentDialogEventHandler(calendarInfo_BeforeDisplayAppointmentDialog);
        }

        // User is double-clicking on same day.  Display the appointment settings dialog and pass in the necessary info.
        void calendarInfo_BeforeDisplayAppointmentDialog(object sender, DisplayAppointmentDialogEventArgs e)
        {
            // Cancel is set before any lookup, so the built-in dialog is suppressed even when no
            // owner or time is found under the pointer.
            e.Cancel = true;

            Control control;

            // Only the timeline's focus is tested, so every other case, month view included, falls
            // back to the day view.
            if (this.timelineView.Focused)
                control = this.timelineView;
            else
                control = this.dayView;

            // Control.MousePosition is in screen coordinates and must be turned into the chosen
            // control's client coordinates before hit-testing.
            Point p = control.PointToClient(Control.MousePosition);
            Owner o = ((ControlWithActivityBase)control).OwnerFromPoint(p);
            DateTime? time = ((ControlWithActivityBase)control).DateTimeFromPoint(p);

            // When either lookup yields null, nothing is shown at all, because the default dialog
            // was already cancelled.
            if (o != null && time != null)
            {
                if (this.timeSlotSettingsForm == null)
                    this.timeSlotSettingsForm = new frmOwnerTimeSlotSettings();

                this.timeSlotSettingsForm.ShowMe(o, (DateTime)time, frmOwnerTimeSlotSettings.DialogMode.WorkingHours, this.dayView);
            }
        }

        private void SetupContextMenu()
        {
            // OnMenuItemClick is handed to the factory as the click handler for the menu's items.
            ContextMenu cm = frmOwnerTimeSlotSettings.CreateTimeSlotIntervalContextMenu(this.dayView, new EventHandler(this.OnMenuItemClick));
            this.dayView.ContextMenu = cm;
        }

        private void OnMenuItemClick(object sender, EventArgs e)
        {
            MenuItem item = sender as MenuItem;
            // This relies on the clicked item's Tag holding a TimeSlotInterval, and the direct
            // cast throws if it holds anything else.
            TimeSlotInterval tsi = (TimeSlotInterval)item.Tag;

            this.dayView.TimeSlotInterval = tsi;

            // Each sibling is compared with the clicked item, so clicking the third of four items
            // leaves only that one checked.
            foreach (MenuItem mi in item.Parent.MenuItems)
                mi.Checked = mi == item;
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // Components are released only on an explicit dispose; the container holds the
            // calendar info and look added in InitializeUI.
            if (disposing && this.components != null)
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code
        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
            TimeInterval timeInterval1 = new TimeInterval();
            this.monthViewMulti = new UltraMonthViewMulti();
            this.dayView = new UltraDayView();
            this.lblDescription = new System.Windows.Forms.Label();
            this.tabControl1 = new System.Windows.Forms.TabControl();
            this.tpDayView = new System.Windows.Forms.TabPage();
            this.tpTimelineView = new System.Windows.Forms.TabPage();
            this.timelineView = new UltraTimelineView();
            ((System.ComponentModel.ISupportInitialize)(this.monthViewMulti)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dayView)).BeginInit();
            this.tabControl1.SuspendLayout();
            this.tpDayView.SuspendLayout();
            this.tpTimelineView.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.timelineView)).BeginInit();
            this.SuspendLayout();
            // 
            // monthViewMulti
            // 
            this.monthViewMulti.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.monthViewMulti, "monthViewMulti");
            this.monthViewMulti.Name = "monthViewMulti";
            // 
            // dayView
            // 
            resources.ApplyResources(this.dayView, "dayView");
            this.dayView.Name = "dayView";
            // 
            // lblDescription
            // 
            resources.ApplyResources(this.lblDescription, "lblDescription");
            this.lblDescription.Name = "lblDescription";
            // 
            // tabControl1
            // 
            resources.ApplyResources(this.tabControl1, "tabControl1");
            this.tabControl1.Controls.Add(this.tpDayView);
            this.tabControl1.Controls.Add(this.tpTimelineView);
            this.tabControl1.Name = "tabControl1";
            this.tabControl1.SelectedIndex = 0;
            // 
            // tpDayView
            // 
            this.tpDayView.Controls.Add(this.dayView);
            resources.ApplyResources(this.tpDayView, "tpDayView");
            this.tpDayView.Name = "tpDayView";
            this.tpDayView.UseVisualStyleBackColor = true;
            // 
            // tpTimelineView
            // 
            this.tpTimelineView.Controls.Add(this.timelineView);
            resources.ApplyResources(this.tpTimelineView, "tpTimelineView");
            this.tpTimelineView.Name = "tpTimelineView";
            this.tpTimelineView.UseVisualStyleBackColor = true;
            // 
            // timelineView
            // 
            this.timelineView.ColumnWidth = 0;
            resources.ApplyResources(this.timelineView, "timelineView");
            this.timelineView.Name = "timelineView";
            this.timelineView.PrimaryInterval = timeInterval1;
            // 
            // frmMain
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.tabControl1);
            this.Controls.Add(this.lblDescription);
            this.Controls.Add(this.monthViewMulti);
            this.Name = "frmMain";
            ((System.ComponentModel.ISupportInitialize)(this.monthViewMulti)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dayView)).EndInit();
            this.tabControl1.ResumeLayout(false);
            this.tpDayView.ResumeLayout(false);
            this.tpTimelineView.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.timelineView)).EndInit();
            this.ResumeLayout(false);
        }
        #endregion

    }
}
