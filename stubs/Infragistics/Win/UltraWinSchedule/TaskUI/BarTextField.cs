// Stand-in for the vendor control library (not its code): the task field a Gantt bar shows as text.
namespace Infragistics.Win.UltraWinSchedule.TaskUI
{
	public enum BarTextField
	{
		None,
		Name,
		ResourceNames,
		PercentComplete,
		ConstraintDateTime,
		Deadline,
		StartDateTime,
		EndDateTime,
		Duration
	}
}
