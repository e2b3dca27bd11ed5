using System;
using System.Text;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.FormattedLinkLabel;
using System.Drawing;

namespace Infragistics.Win.Misc.Samples
{
    /// <summary>
    /// Provides the primary display control for one doctor. This control contains a day schedule that shows the doctor's appointments, together with the doctor's picture, specialty and hospital affiliation.
    /// </summary>
    public class DoctorPanel : System.Windows.Forms.UserControl
    {
        #region Private Members

        private Doctor                              _doctor;

        private System.ComponentModel.IContainer    components;
        private System.Windows.Forms.PictureBox     picPhoto;
        private UltraFormattedLinkLabel             lblName;
        private UltraDayView                        dvSchedule;

        #endregion // Private Members

        #region Constants

        /// <summary>
        /// Gets the specified minimum size of a <see cref="DoctorPanel"/>.
        /// </summary>
        public static readonly Size MinSize = new Size(300, 220);

        #endregion // Constants

        #region Constructor(s)

        /// <summary>
        /// Creates a new instance of the <see cref="DoctorPanel"/> class.
        /// </summary>
        /// <param name="doctor">The <see cref="Doctor"/> to be displayed.</param>
        /// <param name="colorScheme">The <see cref="Outlook2007ColorScheme"/> to be applied to the schedule.</param>
        public DoctorPanel(Doctor doctor, Outlook2007ColorScheme colorScheme)
        {
            // Must run before InitializeUI, which uses picPhoto, lblName and dvSchedule.
            InitializeComponent();

            // Call private routine to initialize the right rollover panel.
            InitializeUI(doctor, colorScheme);
        }

        #endregion // Constructor(s)

        #region Initialization

        /// <summary>
        /// Configures the schedule, appointments, label and picture for one doctor. The panel keeps
        /// this doctor for later Reinitialize calls.
        /// </summary>
        private void InitializeUI(Doctor doctor, Outlook2007ColorScheme colorScheme)
        {
            // Enforces 300 x 220, which is smaller than the designer size of 300 x 400.
            this.MinimumSize = DoctorPanel.MinSize;

            // Memorize the doctor
            this._doctor = doctor;

            // Setup the schedule properties
            this.dvSchedule.CalendarInfo.AllowAllDayEvents = false;
            // The logical day starts at 08:00.
            this.dvSchedule.CalendarInfo.LogicalDayOffset = Doctor.WorkDayStart;
            // 16:00 - 08:00 = 8 hours, which matches the hours in which MakeAppointment books
            // slots.
            this.dvSchedule.CalendarInfo.LogicalDayDuration = Doctor.WorkDayEnd.Subtract(Doctor.WorkDayStart);
            UltraCalendarLook look      = this.dvSchedule.CalendarLook;
            look.ViewStyle = ViewStyle.Office2007;
            look.AppointmentAppearance.BackColor = colorScheme.AppointmentBackColor;
            look.AppointmentAppearance.BackColor2 = colorScheme.AppointmentBackColor2;
            look.AppointmentAppearance.BorderColor = colorScheme.AppointmentBorderColor;
            look.DayHeaderAppearance.BackColor = colorScheme.AppointmentBackColor;
            look.DayHeaderAppearance.BackColor2 = colorScheme.AppointmentBackColor2;
            this.dvSchedule.TimeSlotDescriptorAppearance.BackColor = colorScheme.ControlBackColor;
            this.dvSchedule.TimeSlotDescriptorAppearance.ForeColor = colorScheme.ControlForeColor;
            this.dvSchedule.TimeSlotDescriptorAppearance.BorderColor = colorScheme.ControlBorderColor;
            this.dvSchedule.WorkingHourTimeSlotAppearance.BackColor = colorScheme.WorkingHourTimeSlotBackColor;
            this.dvSchedule.WorkingHourTimeSlotAppearance.BorderColor = colorScheme.ControlBorderColor;
            this.dvSchedule.NonWorkingHourTimeSlotAppearance.BackColor = colorScheme.NonWorkingHourTimeSlotBackColor;
            this.dvSchedule.NonWorkingHourTimeSlotAppearance.BorderColor = colorScheme.ControlBorderColor;
            this.dvSchedule.SelectedTimeSlotAppearance.BackColor = colorScheme.SelectedTimeSlotBackColor;

            // Loads the appointments and activates the data's current date before the view is
            // scrolled to the start of the work day.
            this.Reinitialize();

            // Make sure the schedule starts where we want it to.
            this.dvSchedule.FirstVisibleTimeSlot = this.dvSchedule.GetTimeSlotFromTime(DateTime.Today.Add(Doctor.WorkDayStart));

            // Setup the doctor label
            string label = "<span style=\"font-family:Segoe UI; font-weight:bold; font-size:+6pt;\">{0}<br/><span style=\"font-weight:normal; font-size:+2pt;\">{1}</span><br/><span style=\"color:Gray; font-weight:normal; font-size:+2pt;\">{2}</span></span>";
            // The doctor's formal name is the bold title, with specialty and hospital under it.
            // They are placed directly into the formatted-text markup, so any markup characters
            // in them are parsed, not shown as text.
            this.lblName.Value = string.Format(label, this._doctor.FormalName, this._doctor.Specialty, this._doctor.HospitalAffiliation);

            // Setup the doctor picture.
            this.picPhoto.Image = this._doctor.Image;
        }

        /// <summary>
        /// Causes the current instance of <see cref="DoctorPanel"/> to be recreated.
        /// </summary>
        public void Reinitialize()
        {
            // Empty the current instance of the schedule's appointments
            this.dvSchedule.CalendarInfo.Appointments.Clear();

            // Setup the schedule uing the doctor's appointments
            foreach (MedicalAppointment appt in this._doctor.MedicalAppointments)
            {
                // Rebuilds the schedule from the doctor's list; the Clear above means repeated
                // calls do not duplicate entries. The list is empty unless
                // MedicalData.MedicalAppointments has already been generated for the current date.
                Appointment appointment = new Appointment(appt.Start, appt.End);
                appointment.Subject = appt.Patient.ToString();
                // The start time is shown as text, e.g. 08:30.
                appointment.Location = appt.Start.ToShortTimeString();

                // Cannot modify the appointments.
                appointment.Locked = true;

                // Push the appointment out to the schedule.
                this.dvSchedule.CalendarInfo.Appointments.Add(appointment);
            }

            // Make sure the schedule is displaying the same date as the parent does.
            this.dvSchedule.CalendarInfo.ActivateDay(this._doctor.Data.CurrentDate);
        }
        #endregion // Initialization

        #region Dispose

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">True if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #endregion // Dispose

        #region Component Designer generated code

        private void InitializeComponent()
        {
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(DoctorPanel));
            this.picPhoto = new System.Windows.Forms.PictureBox();
            this.lblName = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.dvSchedule = new Infragistics.Win.UltraWinSchedule.UltraDayView();
            ((System.ComponentModel.ISupportInitialize)(this.picPhoto)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dvSchedule)).BeginInit();
            this.SuspendLayout();
            // 
            // picPhoto
            // 
            this.picPhoto.BackColor = System.Drawing.SystemColors.ControlDark;
            this.picPhoto.Location = new System.Drawing.Point(12, 12);
            this.picPhoto.Name = "picPhoto";
            this.picPhoto.Size = new System.Drawing.Size(60, 68);
            this.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.picPhoto.TabIndex = 0;
            this.picPhoto.TabStop = false;
            // 
            // lblName
            // 
            this.lblName.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left)
                        | System.Windows.Forms.AnchorStyles.Right)));
            appearance1.FontData.BoldAsString = "False";
            appearance1.FontData.ItalicAsString = "False";
            appearance1.FontData.Name = "Microsoft Sans Serif";
            appearance1.FontData.SizeInPoints = 8.25F;
            appearance1.FontData.StrikeoutAsString = "False";
            appearance1.FontData.UnderlineAsString = "False";
            this.lblName.Appearance = appearance1;
            this.lblName.Location = new System.Drawing.Point(78, 12);
            this.lblName.Name = "lblName";
            this.lblName.Size = new System.Drawing.Size(210, 68);
            this.lblName.TabIndex = 1;
            this.lblName.TabStop = true;
            this.lblName.Value = resources.GetString("lblName.Value");
            // 
            // dvSchedule
            // 
            this.dvSchedule.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
                        | System.Windows.Forms.AnchorStyles.Left)
                        | System.Windows.Forms.AnchorStyles.Right)));
            this.dvSchedule.Location = new System.Drawing.Point(12, 86);
            this.dvSchedule.Name = "dvSchedule";
            this.dvSchedule.Size = new System.Drawing.Size(276, 302);
            this.dvSchedule.TabIndex = 2;
            // 
            // DoctorPanel
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.dvSchedule);
            this.Controls.Add(this.lblName);
            this.Controls.Add(this.picPhoto);
            this.Name = "DoctorPanel";
            this.Size = new System.Drawing.Size(300, 400);
            ((System.ComponentModel.ISupportInitialize)(this.picPhoto)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dvSchedule)).EndInit();
            this.ResumeLayout(false);
        }

        #endregion // Component Designer generated code
    }
}
