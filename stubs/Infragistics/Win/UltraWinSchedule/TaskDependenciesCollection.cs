// Stand-in for the vendor control library (not its code): a task's dependencies on its predecessors.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TaskDependenciesCollection : IEnumerable<TaskDependency>
	{
		private readonly List<TaskDependency> dependencies = new List<TaskDependency>();
		private readonly Task task;

		/// <summary>The dependencies of the task (the successor).</summary>
		internal TaskDependenciesCollection(Task task)
		{
			this.task = task;
		}

		public int Count
		{
			get { return this.dependencies.Count; }
		}

		public TaskDependency Add(Task predecessor, TaskDependencyType dependencyType)
		{
			if (predecessor == null)
				throw new ArgumentNullException("predecessor");
			TaskDependency dependency = new TaskDependency(predecessor, dependencyType);
			this.dependencies.Add(dependency);
			// The task moves to where the new dependency allows it to start.
			this.task.Follow(dependency);
			return dependency;
		}

		public bool Contains(Task predecessor)
		{
			return this.dependencies.Exists(d => d.Predecessor == predecessor);
		}

		public void Remove(Task predecessor)
		{
			this.dependencies.RemoveAll(d => d.Predecessor == predecessor);
		}

		public void Clear()
		{
			this.dependencies.Clear();
		}

		public IEnumerator<TaskDependency> GetEnumerator()
		{
			return this.dependencies.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
