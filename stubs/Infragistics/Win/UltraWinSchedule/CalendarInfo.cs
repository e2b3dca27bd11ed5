// Stand-in for the vendor control library (not its code): the schedule data that holds the projects and their tasks.
namespace Infragistics.Win.UltraWinSchedule
{
	public class CalendarInfo : System.ComponentModel.Component
	{
		private readonly TasksCollection tasks;
		private readonly ProjectsCollection projects;

		public CalendarInfo()
		{
			this.tasks = new TasksCollection(this, null);
			this.projects = new ProjectsCollection(this);
		}

		/// <summary>The root tasks (of all projects).</summary>
		public TasksCollection Tasks
		{
			get { return this.tasks; }
		}

		/// <summary>The projects; the first is the unassigned project.</summary>
		public ProjectsCollection Projects
		{
			get { return this.projects; }
		}
	}
}
