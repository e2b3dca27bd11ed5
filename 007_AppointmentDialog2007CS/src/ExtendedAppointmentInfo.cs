using System;
using Infragistics.Win.UltraWinSchedule;

namespace AppointmentDialog2007_CS
{
    /// <summary>
    /// The dialog's extra information about an appointment (its category and time zones), stored in the
    /// appointment's Tag. (Written for this part after the Visual Basic copy of the sample, 095_AppointmentDialog2007VB.)
    /// </summary>
    [Serializable]
    public class ExtendedAppointmentInfo
    {
        private Appointment appointment;
        private AppointmentCategory category;
        private string startTimeZoneName = string.Empty;
        private string endTimeZoneName = string.Empty;

        /// <summary>
        /// With this constructor Appointment stays null, so InitializeFrom never changes an appearance.
        /// </summary>
        public ExtendedAppointmentInfo()
        {
        }

        public ExtendedAppointmentInfo(Appointment appointment)
        {
            this.appointment = appointment;
        }

        /// <summary>
        /// Read-only: the appointment is fixed at construction.
        /// </summary>
        public Appointment Appointment
        {
            get { return this.appointment; }
        }

        public AppointmentCategory Category
        {
            get { return this.category; }
            set { this.category = value; }
        }

        public string StartTimeZoneName
        {
            get { return this.startTimeZoneName; }
            set { this.startTimeZoneName = value; }
        }

        public string EndTimeZoneName
        {
            get { return this.endTimeZoneName; }
            set { this.endTimeZoneName = value; }
        }

        /// <summary>
        /// Copies the category and time zone names but keeps this instance's appointment. A null source changes nothing.
        /// </summary>
        public void InitializeFrom(ExtendedAppointmentInfo source)
        {
            if (source != null)
            {
                // The category object is shared with the source, not copied.
                this.category = source.category;
                this.startTimeZoneName = source.startTimeZoneName;
                this.endTimeZoneName = source.endTimeZoneName;

                // A category change restyles the appointment; a null category leaves its appearance as it is.
                if (this.appointment != null && this.category != null)
                    this.appointment.Appearance = this.category.Appearance;
            }
        }
    }
}
