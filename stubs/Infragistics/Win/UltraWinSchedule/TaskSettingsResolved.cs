// Stand-in for the vendor control library (not its code): the settings that apply to a task; how each task field can be edited (AllowEdit unless set).
using System.Collections.Generic;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TaskSettingsResolved
	{
		private readonly Dictionary<TaskField, Activation> activations = new Dictionary<TaskField, Activation>();

		public Activation GetCellActivation(TaskField field)
		{
			Activation activation;
			return this.activations.TryGetValue(field, out activation) ? activation : Activation.AllowEdit;
		}

		public void SetCellActivation(TaskField field, Activation activation)
		{
			this.activations[field] = activation;
		}
	}
}
