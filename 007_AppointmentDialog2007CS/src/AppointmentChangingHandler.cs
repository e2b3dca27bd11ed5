namespace AppointmentDialog2007_CS
{
    /// <summary>
    /// Handles the dialog's AppointmentChanging event, raised before the edited appointment is saved; a handler can cancel the save.
    /// </summary>
    public delegate void AppointmentChangingHandler(object sender, AppointmentChangingEventArgs e);
}
