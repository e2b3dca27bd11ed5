// Stand-in for the vendor control library (not its code): the owners working on a task.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TaskResourcesCollection : Collection<Owner>
	{
		private readonly Task task;

		internal TaskResourcesCollection(Task task)
		{
			this.task = task;
		}

		/// <summary>Adds the owner with the key from the task's calendar; a key no owner has adds nothing (null).</summary>
		public Owner Add(string ownerKey)
		{
			UltraCalendarInfo calendar = this.task.CalendarInfo as UltraCalendarInfo;
			if (calendar == null || !calendar.Owners.Exists(ownerKey))
				return null;
			Owner owner = calendar.Owners[ownerKey];
			this.Add(owner);
			return owner;
		}
	}
}
