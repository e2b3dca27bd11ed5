// Stand-in for the vendor control library (not its code): when a task may be scheduled.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TaskConstraint
	{
		AsSoonAsPossible,
		AsLateAsPossible,
		MustStartOn,
		MustFinishOn,
		StartNoEarlierThan,
		StartNoLaterThan,
		FinishNoEarlierThan,
		FinishNoLaterThan
	}
}
