// Stand-in for the vendor control library (not its code): identifies a field of a task for its settings.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TaskField
	{
		PredecessorDependencies,
		PercentComplete,
		Milestone,
		Resources,
		Dependencies,
		Deadline,
		Constraint,
		RowNumber = 32
	}
}
