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
		public System.DateTime StartDateTime { get; set; }
		public System.TimeSpan Duration { get; set; }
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
