// Stand-in for the vendor control library (not its code): the handler of a Gantt view print document's InitializeGanttView event.
namespace Infragistics.Win.UltraWinGanttView.Printing
{
	public delegate void InitializeGanttViewEventHandler(object sender, InitializeGanttViewEventArgs e);
}
