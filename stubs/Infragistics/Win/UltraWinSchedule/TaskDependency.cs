// Stand-in for the vendor control library (not its code): a link from a task to its predecessor.
namespace Infragistics.Win.UltraWinSchedule
{
	public class TaskDependency
	{
		internal TaskDependency(Task predecessor, TaskDependencyType dependencyType)
		{
			this.Predecessor = predecessor;
			this.DependencyType = dependencyType;
		}

		public Task Predecessor { get; private set; }
		public TaskDependencyType DependencyType { get; private set; }
	}
}
