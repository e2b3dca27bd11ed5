// Stand-in for the vendor control library (not its code): a list of tasks (the root tasks of a calendar, or a task's child tasks).
using System;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TasksCollection : Collection<Task>
	{
		private readonly CalendarInfo calendarInfo;
		private readonly Task parent;

		public TasksCollection()
		{
		}

		internal TasksCollection(CalendarInfo calendarInfo, Task parent)
		{
			this.calendarInfo = calendarInfo;
			this.parent = parent;
		}

		private CalendarInfo Calendar
		{
			get { return this.parent != null ? this.parent.CalendarInfo : this.calendarInfo; }
		}

		/// <summary>Expands every task of the list and their child tasks.</summary>
		public void ExpandAll()
		{
			this.SetExpanded(true);
		}

		/// <summary>Collapses every task of the list and their child tasks.</summary>
		public void CollapseAll()
		{
			this.SetExpanded(false);
		}

		private void SetExpanded(bool expanded)
		{
			foreach (Task task in this)
			{
				task.Expanded = expanded;
				task.Tasks.SetExpanded(expanded);
			}
		}

		/// <summary>A root task of the project with the key.</summary>
		public Task Add(DateTime startDateTime, TimeSpan duration, string name, string projectKey)
		{
			Task task = new Task { StartDateTime = startDateTime, Duration = duration, Name = name };
			if (this.Calendar != null)
				task.Project = this.Calendar.Projects[projectKey];
			this.Add(task);
			return task;
		}

		/// <summary>A task starting at the given time (a child task: of its parent's project).</summary>
		public Task Add(DateTime startDateTime, TimeSpan duration, string name)
		{
			Task task = new Task { StartDateTime = startDateTime, Duration = duration, Name = name };
			this.Add(task);
			return task;
		}

		/// <summary>A child task starting with its parent.</summary>
		public Task Add(TimeSpan duration, string name)
		{
			return this.Add(this.parent != null ? this.parent.StartDateTime : DateTime.Today, duration, name);
		}

		/// <summary>A task added joins the calendar, and a child task its parent's project.</summary>
		protected override void InsertItem(int index, Task item)
		{
			if (item != null)
			{
				if (item.CalendarInfo == null)
					item.CalendarInfo = this.Calendar;
				if (this.parent != null)
				{
					item.Parent = this.parent;
					if (item.Project == null)
						item.Project = this.parent.Project;
				}
			}
			base.InsertItem(index, item);
		}
	}
}
