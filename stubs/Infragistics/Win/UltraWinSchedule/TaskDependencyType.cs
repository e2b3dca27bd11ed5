// Stand-in for the vendor control library (not its code): how a task depends on its predecessor.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TaskDependencyType
	{
		FinishToStart,
		StartToStart,
		FinishToFinish,
		StartToFinish
	}
}
