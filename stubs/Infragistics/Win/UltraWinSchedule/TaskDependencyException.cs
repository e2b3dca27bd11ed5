// Stand-in for the vendor control library (not its code): a dependency that a task cannot take.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TaskDependencyException : Exception
	{
		public TaskDependencyException(string message) : base(message)
		{
		}

		public static TaskDependencyException CreateInstance_InvalidForSummary(Task task, TaskDependencyType dependencyType)
		{
			return new TaskDependencyException(string.Format("A {0} dependency is not valid for the summary task '{1}'.", dependencyType, task == null ? null : task.Name));
		}
	}
}
