/*
 * Event data that hands a changed Appointment to handlers through a read-only property.
 */
using System;
using Infragistics.Win.UltraWinSchedule;




namespace AppointmentDialog2007_CS
{
    public class AppointmentChangedEventArgs : EventArgs
    {
        #region Private Variables
        private Appointment appointment;
        #endregion
        #region Public Properties

        public Appointment Appointment { get { return this.appointment; } }
        #endregion
        #region Constructors
        /// <summary>
        /// The reference is stored as given, null included, and cannot be replaced after
        /// construction.
        /// </summary>
        public AppointmentChangedEventArgs(Appointment appointment)
        {
            this.appointment = appointment;
            
        }
        #endregion
    }
}
