// Stand-in for the vendor control library (not its code): the projects of a calendar; the first is the unassigned project.
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class ProjectsCollection : Collection<Project>
	{
		private readonly CalendarInfo calendarInfo;

		internal ProjectsCollection(CalendarInfo calendarInfo)
		{
			this.calendarInfo = calendarInfo;
			this.UnassignedProject = new Project { Key = "<Unassigned>", Name = "<Unassigned>" };
			this.Add(this.UnassignedProject);
		}

		/// <summary>The project of the tasks that were given none.</summary>
		public Project UnassignedProject { get; private set; }

		public Project this[string key]
		{
			get
			{
				foreach (Project project in this)
					if (project.Key == key)
						return project;
				throw new KeyNotFoundException("No project with the key '" + key + "'.");
			}
		}

		/// <summary>Adds a new project of the name starting on the date and returns it.</summary>
		public Project Add(string name, System.DateTime startDate)
		{
			Project project = new Project { Name = name, StartDate = startDate };
			this.Add(project);
			return project;
		}

		public bool Exists(string key)
		{
			foreach (Project project in this)
				if (project.Key == key)
					return true;
			return false;
		}

		/// <summary>A project added belongs to the calendar.</summary>
		protected override void InsertItem(int index, Project item)
		{
			item.CalendarInfo = this.calendarInfo;
			base.InsertItem(index, item);
		}
	}
}
