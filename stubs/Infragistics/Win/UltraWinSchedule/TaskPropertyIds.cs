// Stand-in for the vendor control library (not its code): identifies a property of a task.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TaskPropertyIds
	{
		PredecessorDependency
	}
}
