// Stand-in for the vendor control library (not its code): a task of a project, with its child tasks and its dependencies on predecessors.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Task
	{
		private readonly TaskDependenciesCollection dependencies = new TaskDependenciesCollection();
		private readonly TasksCollection tasks;
		private readonly TaskResourcesCollection resources;

		public Task()
		{
			this.tasks = new TasksCollection(null, this);
			this.resources = new TaskResourcesCollection(this);
		}

		public string Name { get; set; }
		public string Key { get; set; }
		private System.DateTime startDateTime;
		private System.TimeSpan duration;

		/// <summary>The task's start; a change moves its successors as their dependencies need.</summary>
		public System.DateTime StartDateTime
		{
			get { return this.startDateTime; }
			set { this.startDateTime = value; this.MoveSuccessors(); }
		}

		/// <summary>The task's length; a change moves its successors as their dependencies need.</summary>
		public System.TimeSpan Duration
		{
			get { return this.duration; }
			set { this.duration = value; this.MoveSuccessors(); }
		}

		/// <summary>Moves each task of the calendar that depends on this one to the earliest start its dependency type allows, where it starts sooner.</summary>
		private void MoveSuccessors()
		{
			if (this.CalendarInfo != null)
				this.MoveSuccessors(this.CalendarInfo.Tasks);
		}

		private void MoveSuccessors(TasksCollection tasks)
		{
			foreach (Task successor in tasks)
			{
				foreach (TaskDependency dependency in successor.Dependencies)
				{
					if (dependency.Predecessor != this)
						continue;
					TaskDependencyType type = dependency.DependencyType;
					System.DateTime earliest = type == TaskDependencyType.FinishToStart ? this.EndDateTime : type == TaskDependencyType.StartToStart ? this.StartDateTime
						: (type == TaskDependencyType.FinishToFinish ? this.EndDateTime : this.StartDateTime) - successor.Duration;
					if (successor.StartDateTime < earliest)
						successor.MoveBy(earliest - successor.StartDateTime);
				}
				this.MoveSuccessors(successor.Tasks);
			}
		}

		/// <summary>Moves the task and its child tasks (a summary task's work) by the time.</summary>
		private void MoveBy(System.TimeSpan time)
		{
			this.StartDateTime += time;
			foreach (Task child in this.Tasks)
				child.MoveBy(time);
		}
		public bool Milestone { get; set; }
		public TaskConstraint Constraint { get; set; }

		/// <summary>Whether the task's child tasks are shown (they are until collapsed).</summary>
		public bool Expanded { get; set; } = true;
		public float PercentComplete { get; set; }
		public System.DateTime Deadline { get; set; }

		/// <summary>The task whose child tasks hold this one (null for a root task).</summary>
		public Task Parent { get; internal set; }

		public System.DateTime EndDateTime
		{
			get { return this.StartDateTime + this.Duration; }
		}

		/// <summary>The owners working on the task.</summary>
		public TaskResourcesCollection Resources
		{
			get { return this.resources; }
		}
		public int RowNumber { get; set; }
		public Project Project { get; set; }
		public CalendarInfo CalendarInfo { get; set; }

		public TaskDependenciesCollection Dependencies
		{
			get { return this.dependencies; }
		}

		public TasksCollection Tasks
		{
			get { return this.tasks; }
		}

		/// <summary>A task with child tasks is a summary task.</summary>
		public bool IsSummary
		{
			get { return this.tasks.Count > 0; }
		}

		/// <summary>The value list offered for a task property (the dependency types for PredecessorDependency).</summary>
		public static object GetValueList(TaskPropertyIds propertyId)
		{
			ValueList list = new ValueList(propertyId.ToString());
			foreach (TaskDependencyType type in System.Enum.GetValues(typeof(TaskDependencyType)))
				list.ValueListItems.Add(type, type.ToString());
			return list;
		}

		/// <summary>A summary task takes only the dependency types that tie to its start.</summary>
		public static bool IsValidForSummary(TaskDependencyType dependencyType)
		{
			return dependencyType == TaskDependencyType.FinishToStart || dependencyType == TaskDependencyType.StartToStart;
		}
	}
}
