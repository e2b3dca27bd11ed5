// Stand-in for the vendor control library (not its code): a task of a project, with its child tasks and its dependencies on predecessors.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Task
	{
		private readonly TaskDependenciesCollection dependencies;
		private readonly TasksCollection tasks;
		private readonly TaskResourcesCollection resources;

		public Task()
		{
			this.dependencies = new TaskDependenciesCollection(this);
			this.tasks = new TasksCollection(null, this);
			this.resources = new TaskResourcesCollection(this);
		}

		public string Name { get; set; }
		public string Key { get; set; }
		private System.DateTime startDateTime;
		private System.TimeSpan duration;

		/// <summary>The task's start (a summary task's is its child tasks' earliest, and it moves them); a change moves its successors as their dependencies need.</summary>
		public System.DateTime StartDateTime
		{
			get { return this.IsSummary ? System.Linq.Enumerable.Min(this.tasks, child => child.StartDateTime) : this.startDateTime; }
			set
			{
				System.TimeSpan by = value - this.StartDateTime;
				if (this.IsSummary)
					foreach (Task child in this.tasks)
						child.StartDateTime += by;
				else
					this.startDateTime = value;
				this.MoveSuccessors();
			}
		}

		/// <summary>The task's length (a summary task's reaches its child tasks' latest end); a change moves its successors as their dependencies need.</summary>
		public System.TimeSpan Duration
		{
			get { return this.IsSummary ? System.Linq.Enumerable.Max(this.tasks, child => child.EndDateTime) - this.StartDateTime : this.duration; }
			set { this.duration = value; this.MoveSuccessors(); }
		}

		/// <summary>Moves each task of the calendar that depends on this one, or on a summary task holding it (whose dates are its child tasks'), to the
		/// earliest start its dependency type allows, where it starts sooner.</summary>
		private void MoveSuccessors()
		{
			if (this.CalendarInfo != null)
				for (Task task = this; task != null; task = task.Parent)
					task.MoveSuccessors(this.CalendarInfo.Tasks);
		}

		private void MoveSuccessors(TasksCollection tasks)
		{
			foreach (Task successor in tasks)
			{
				foreach (TaskDependency dependency in successor.Dependencies)
				{
					if (dependency.Predecessor == this)
						successor.Follow(dependency);
				}
				this.MoveSuccessors(successor.Tasks);
			}
		}

		/// <summary>Moves the task to the earliest start that its dependency on its predecessor allows, where it starts sooner.</summary>
		internal void Follow(TaskDependency dependency)
		{
			Task predecessor = dependency.Predecessor;
			TaskDependencyType type = dependency.DependencyType;
			System.DateTime earliest = type == TaskDependencyType.FinishToStart ? predecessor.EndDateTime : type == TaskDependencyType.StartToStart ? predecessor.StartDateTime
				: (type == TaskDependencyType.FinishToFinish ? predecessor.EndDateTime : predecessor.StartDateTime) - this.Duration;
			if (this.StartDateTime < earliest)
				this.StartDateTime = earliest;
		}
		public bool Milestone { get; set; }
		public TaskConstraint Constraint { get; set; }

		/// <summary>Whether the task's child tasks are shown (they are until collapsed).</summary>
		public bool Expanded { get; set; } = true;
		private float percentComplete;

		/// <summary>How far the task is done (0 to 100); a summary task's is its non-summary descendants' average, rounded to two decimals (a value set on it is not used).</summary>
		public float PercentComplete
		{
			get { return this.IsSummary ? (float)System.Math.Round(System.Linq.Enumerable.Average(this.Leaves(), task => (double)task.percentComplete), 2) : this.percentComplete; }
			set { this.percentComplete = value; }
		}

		/// <summary>The tasks under this one that have no child tasks, at any depth.</summary>
		private System.Collections.Generic.IEnumerable<Task> Leaves()
		{
			foreach (Task child in this.tasks)
			{
				if (child.IsSummary)
					foreach (Task leaf in child.Leaves())
						yield return leaf;
				else
					yield return child;
			}
		}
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
