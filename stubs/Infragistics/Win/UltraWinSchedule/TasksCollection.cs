// Stand-in for the vendor control library (not its code): a list of tasks (the root tasks of a calendar, or a task's child tasks).
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TasksCollection : Collection<Task>
	{
	}
}
