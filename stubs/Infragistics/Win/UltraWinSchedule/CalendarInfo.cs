// Stand-in for the vendor control library (not its code): the schedule data that holds the tasks.
namespace Infragistics.Win.UltraWinSchedule
{
	public class CalendarInfo
	{
		private readonly TasksCollection tasks = new TasksCollection();

		public TasksCollection Tasks
		{
			get { return this.tasks; }
		}
	}
}
