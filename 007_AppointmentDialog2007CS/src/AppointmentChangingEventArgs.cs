/*
 * Event data for an Appointment about to change; inheriting CancelEventArgs gives handlers a
 * Cancel flag, false by default, that the raiser can read afterward.
 */
using System.ComponentModel;
using Infragistics.Win.UltraWinSchedule;





namespace AppointmentDialog2007_CS
{
    public class AppointmentChangingEventArgs : CancelEventArgs
    {
        #region Private Variables
        private Appointment appointment;
        #endregion
        #region Public Properties
        public Appointment Appointment { get { return this.appointment; } }
        #endregion
        #region Constructors
        /// <summary>
        /// Stores the reference as given; Cancel keeps its base default.
        /// </summary>
        public AppointmentChangingEventArgs(Appointment appointment)
        {
            this.appointment = appointment;
            
        }
        #endregion
    }
}
