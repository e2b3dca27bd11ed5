namespace AppointmentDialog2007_CS
{
    /// <summary>
    /// Handles the dialog's AppointmentChanged event, raised after the edited appointment was saved.
    /// </summary>
    public delegate void AppointmentChangedHandler(object sender, AppointmentChangedEventArgs e);
}
