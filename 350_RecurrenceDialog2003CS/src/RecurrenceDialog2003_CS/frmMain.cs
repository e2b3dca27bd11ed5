/*
 * A form showing day, week, single-month, timeline and multi-month schedule views, all bound to
 * one shared calendar info and one shared look, so every view shows the same appointments. Main
 * loads a style library before running the form. When the calendar info is about to open its own
 * recurrence dialog, the handler cancels it, shows RecurrenceDialog2003 instead, and writes the
 * result back onto the appointment or its recurring root.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.StyleLibrary;
using Infragistics.Win.AppStyling;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinSchedule;



namespace RecurrenceDialog2003_CS
{
    public class frmMain : System.Windows.Forms.Form
    {
        /// <summary>
        /// Copied into the event args and then into the dialog, so the dialog may allow a pattern
        /// with no end date.
        /// </summary>
        private static readonly bool ALLOW_NO_END_DATE = true;
        private UltraCalendarInfo ultraCalendarInfo1;
        private UltraCalendarLook ultraCalendarLook1;
        private UltraLabel lblDescription;
        private Panel panel1;
        private Splitter splitter1;
        private UltraLabel lblCalendar;
        private UltraMonthViewMulti ultraMonthViewMulti1;
        private UltraTabControl ultraTabControl1;
        private UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        private UltraTabPageControl ultraTabPageControl1;
        private UltraTabPageControl ultraTabPageControl2;
        private UltraTabPageControl ultraTabPageControl3;
        private UltraDayView ultraDayView1;
        private UltraWeekView ultraWeekView1;
        private System.ComponentModel.IContainer components;
        private UltraTabPageControl ultraTabPageControl4;
        private UltraTimelineView ultraTimelineView1;
        private UltraMonthViewSingle ultraMonthViewSingle1;


        [STAThread]
        static void Main()
        {
            GetStyleLibrary styleAssembly = new GetStyleLibrary();
            // The style is loaded before the form is constructed, so it is in place when the
            // controls are created.
            StyleManager.Load(styleAssembly.GetIsl());
            Application.Run(new frmMain());
        }

        public frmMain()
        {
            InitializeComponent();
        }


        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            DateInterval dateInterval1 = new DateInterval();
            TimeInterval timeInterval1 = new TimeInterval();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            UltraTab ultraTab1 = new UltraTab();
            UltraTab ultraTab2 = new UltraTab();
            UltraTab ultraTab3 = new UltraTab();
            UltraTab ultraTab4 = new UltraTab();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RecurrenceDialog2003_CS.frmMain));
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraDayView1 = new Infragistics.Win.UltraWinSchedule.UltraDayView();
            this.ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
            this.ultraCalendarLook1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarLook(this.components);
            this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraWeekView1 = new Infragistics.Win.UltraWinSchedule.UltraWeekView();
            this.ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraMonthViewSingle1 = new Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle();
            this.ultraTabPageControl4 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTimelineView1 = new Infragistics.Win.UltraWinSchedule.UltraTimelineView();
            this.lblDescription = new Infragistics.Win.Misc.UltraLabel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraMonthViewMulti1 = new Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti();
            this.lblCalendar = new Infragistics.Win.Misc.UltraLabel();
            this.splitter1 = new System.Windows.Forms.Splitter();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraTabPageControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDayView1)).BeginInit();
            this.ultraTabPageControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraWeekView1)).BeginInit();
            this.ultraTabPageControl3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewSingle1)).BeginInit();
            this.ultraTabPageControl4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTimelineView1)).BeginInit();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            this.SuspendLayout();

            // ultraTabPageControl1
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Controls.Add(this.ultraDayView1);
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";

            // ultraDayView1
            resources.ApplyResources(this.ultraDayView1, "ultraDayView1");
            this.ultraDayView1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraDayView1.CalendarLook = this.ultraCalendarLook1;
            this.ultraDayView1.Name = "ultraDayView1";

            // ultraCalendarInfo1
            this.ultraCalendarInfo1.AllowRecurringAppointments = true;
            this.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = this;
            this.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = this;
            this.ultraCalendarInfo1.BeforeDisplayAppointmentRecurrenceDialog += new Infragistics.Win.UltraWinSchedule.DisplayAppointmentRecurrenceDialogEventHandler(this.ultraCalendarInfo1_BeforeDisplayAppointmentRecurrenceDialog);

            // ultraCalendarLook1
            this.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007;

            // ultraTabPageControl2
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Controls.Add(this.ultraWeekView1);
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";

            // ultraWeekView1
            resources.ApplyResources(this.ultraWeekView1, "ultraWeekView1");
            this.ultraWeekView1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraWeekView1.CalendarLook = this.ultraCalendarLook1;
            this.ultraWeekView1.Name = "ultraWeekView1";

            // ultraTabPageControl3
            resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
            this.ultraTabPageControl3.Controls.Add(this.ultraMonthViewSingle1);
            this.ultraTabPageControl3.Name = "ultraTabPageControl3";

            // ultraMonthViewSingle1
            resources.ApplyResources(this.ultraMonthViewSingle1, "ultraMonthViewSingle1");
            this.ultraMonthViewSingle1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraMonthViewSingle1.CalendarLook = this.ultraCalendarLook1;
            this.ultraMonthViewSingle1.Name = "ultraMonthViewSingle1";

            // ultraTabPageControl4
            resources.ApplyResources(this.ultraTabPageControl4, "ultraTabPageControl4");
            this.ultraTabPageControl4.Controls.Add(this.ultraTimelineView1);
            this.ultraTabPageControl4.Name = "ultraTabPageControl4";

            // ultraTimelineView1
            this.ultraTimelineView1.AdditionalIntervals.Add(dateInterval1);
            resources.ApplyResources(this.ultraTimelineView1, "ultraTimelineView1");
            this.ultraTimelineView1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraTimelineView1.CalendarLook = this.ultraCalendarLook1;
            this.ultraTimelineView1.ColumnWidth = 0;
            this.ultraTimelineView1.Name = "ultraTimelineView1";
            this.ultraTimelineView1.PrimaryInterval = timeInterval1;

            // lblDescription
            appearance1.ForeColor = System.Drawing.Color.Navy;
            this.lblDescription.Appearance = appearance1;
            resources.ApplyResources(this.lblDescription, "lblDescription");
            this.lblDescription.Name = "lblDescription";
            this.lblDescription.Padding = new System.Drawing.Size(10, 10);

            // panel1
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.Controls.Add(this.ultraMonthViewMulti1);
            this.panel1.Controls.Add(this.lblCalendar);
            this.panel1.Controls.Add(this.lblDescription);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";

            // ultraMonthViewMulti1
            this.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.ultraMonthViewMulti1, "ultraMonthViewMulti1");
            this.ultraMonthViewMulti1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraMonthViewMulti1.CalendarLook = this.ultraCalendarLook1;
            this.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1";

            // lblCalendar
            appearance2.BackColor = System.Drawing.Color.FromArgb(((System.Byte)(89)), ((System.Byte)(135)), ((System.Byte)(214)));
            appearance2.BackColor2 = System.Drawing.Color.FromArgb(((System.Byte)(7)), ((System.Byte)(59)), ((System.Byte)(150)));
            appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance2.BorderColor = System.Drawing.Color.White;
            appearance2.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
            appearance2.FontData.SizeInPoints = (float)(resources.GetObject("resource.SizeInPoints"));
            appearance2.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(appearance2, "appearance1");
            this.lblCalendar.Appearance = appearance2;
            this.lblCalendar.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid;
            resources.ApplyResources(this.lblCalendar, "lblCalendar");
            this.lblCalendar.Name = "lblCalendar";

            // splitter1
            this.splitter1.BackColor = System.Drawing.SystemColors.ControlDark;
            resources.ApplyResources(this.splitter1, "splitter1");
            this.splitter1.Name = "splitter1";
            this.splitter1.TabStop = false;

            // ultraTabControl1
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl2);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl3);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl4);
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            ultraTab1.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            ultraTab3.TabPage = this.ultraTabPageControl3;
            resources.ApplyResources(ultraTab3, "ultraTab3");
            ultraTab3.ForceApplyResources = "";
            ultraTab4.TabPage = this.ultraTabPageControl4;
            resources.ApplyResources(ultraTab4, "ultraTab4");
            ultraTab4.ForceApplyResources = "";
            this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2,
            ultraTab3,
            ultraTab4});

            // ultraTabSharedControlsPage1
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // frmMain
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.ultraTabControl1);
            this.Controls.Add(this.splitter1);
            this.Controls.Add(this.panel1);
            this.Name = "frmMain";
            this.ultraTabPageControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraDayView1)).EndInit();
            this.ultraTabPageControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraWeekView1)).EndInit();
            this.ultraTabPageControl3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewSingle1)).EndInit();
            this.ultraTabPageControl4.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTimelineView1)).EndInit();
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        private void ultraCalendarInfo1_BeforeDisplayAppointmentRecurrenceDialog(object sender, Infragistics.Win.UltraWinSchedule.DisplayAppointmentRecurrenceDialogEventArgs e)
        {
            // Cancelling keeps the calendar info from showing its own dialog; this handler shows
            // the replacement.
            e.Cancel = true;

            // A root edits its own pattern, an occurrence edits its root's pattern, and a plain
            // appointment gets a new pattern built from its own times.
            AppointmentRecurrence rec = null;
            if (e.Appointment.IsRecurringAppointmentRoot)
            {
                rec = e.Appointment.Recurrence;
            }
            else if (e.Appointment.RecurringAppointmentRoot != null)
            {
                rec = e.Appointment.RecurringAppointmentRoot.Recurrence;
            }
            else
            {
                rec = new AppointmentRecurrence();
                rec.InitializeFromAppointment(e.Appointment);
            }

            e.AllowNoEndDate = ALLOW_NO_END_DATE;

            // The last argument is true only when the series already has edited occurrences.
            RecurrenceDialog2003 dialog = new RecurrenceDialog2003(e.Appointment, rec,
                e.AllowNoEndDate, e.IsExistingRecurrence, rec.Variances.Count > 0);

            dialog.ShowDialog();

            if (dialog.Result == RecurrenceDialogResult.OK ||
                dialog.Result == RecurrenceDialogResult.Remove)
            {
                // Set the recurrence to null first to allow the interpreation of
                // completely new recurrence pattern.
                Appointment target = (!e.Appointment.IsRecurringAppointmentRoot && e.Appointment.RecurringAppointmentRoot != null)
                    ? e.Appointment.RecurringAppointmentRoot : e.Appointment;
                // The target is the same appointment whose pattern was read above, so an
                // occurrence's changes land on its root; after Remove the pattern stays null.
                target.Recurrence = null;

                if (dialog.Result == RecurrenceDialogResult.OK)
                {
                    target.Recurrence = new AppointmentRecurrence();
                    target.Recurrence.InitializeFrom(dialog.Recurrence, false);
                }
            }

            // Disposed only after its Result and Recurrence have been read.
            dialog.Dispose();
        }
    }
}
