// Stand-in for the vendor control library (not its code): the settings of the task columns of a Gantt view's grid, by field.
using System.Collections.Generic;
using Infragistics.Win.UltraWinSchedule;

namespace Infragistics.Win.UltraWinGanttView
{
	public class TaskColumnSettingsCollection
	{
		private readonly Dictionary<string, TaskColumnSettings> settings = new Dictionary<string, TaskColumnSettings>();

		/// <summary>The settings of the field's column, made on first use.</summary>
		public TaskColumnSettings this[TaskField field]
		{
			get { return this.GetValue(field.ToString()); }
		}

		/// <summary>The settings of the column of the field with the name, made on first use.</summary>
		public TaskColumnSettings GetValue(string key)
		{
			TaskColumnSettings columnSettings;
			if (!this.settings.TryGetValue(key, out columnSettings))
				this.settings.Add(key, columnSettings = new TaskColumnSettings());
			return columnSettings;
		}

		/// <summary>Copies the other collection's settings into this one.</summary>
		internal void CopyFrom(TaskColumnSettingsCollection other)
		{
			foreach (KeyValuePair<string, TaskColumnSettings> pair in other.settings)
			{
				TaskColumnSettings copy = this.GetValue(pair.Key);
				copy.Visible = pair.Value.Visible;
				copy.VisiblePosition = pair.Value.VisiblePosition;
			}
		}
	}
}
