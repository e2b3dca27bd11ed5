namespace AppointmentDialog2007_CS
{
    /// <summary>
    /// The appointment dialog's two views: appointment details and scheduling.
    /// (Written for this part after the Visual Basic copy of the sample, 095_AppointmentDialog2007VB.)
    /// </summary>
    public enum AppointmentDialog2007View
    {
        Appointment,
        Scheduling
    }
}
