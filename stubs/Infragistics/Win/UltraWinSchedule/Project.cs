// Stand-in for the vendor control library (not its code): a project; finds its tasks (among its calendar's tasks and their child tasks) by row number or name.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Project
	{
		public string Name { get; set; }
		public string Key { get; set; }
		public System.DateTime StartDate { get; set; }
		public CalendarInfo CalendarInfo { get; set; }

		public Task TaskFromRowNumber(int rowNumber)
		{
			return this.Find(this.CalendarInfo == null ? null : this.CalendarInfo.Tasks, t => t.RowNumber == rowNumber);
		}

		public Task TaskFromName(string name)
		{
			return this.Find(this.CalendarInfo == null ? null : this.CalendarInfo.Tasks, t => t.Name == name);
		}

		private Task Find(TasksCollection tasks, System.Predicate<Task> match)
		{
			if (tasks == null)
				return null;
			foreach (Task task in tasks)
			{
				if (task.Project == this && match(task))
					return task;
				Task child = this.Find(task.Tasks, match);
				if (child != null)
					return child;
			}
			return null;
		}
	}
}
