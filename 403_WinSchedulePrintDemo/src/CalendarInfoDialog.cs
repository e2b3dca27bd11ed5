namespace WinSchedulePrintDemo
{
    /// <summary>
    /// The calendar window the main dialog shows as its MDI child: the program's calendar dialog,
    /// built once in the VB part of this sample (402_WinSchedulePrintDemoVB) and used from here.
    /// </summary>
    public class CalendarInfoDialog : WinSchedule_Print_Demo_VB.CalendarInfoDialog
    {
    }
}
