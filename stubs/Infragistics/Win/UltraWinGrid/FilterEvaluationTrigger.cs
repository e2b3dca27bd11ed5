// Stand-in for the vendor control library (not its code): when a filter row's input is applied.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FilterEvaluationTrigger
	{
		Default,
		OnCellValueChange,
		OnEnterKey,
		OnEnterKeyOrLeaveCell,
		OnEnterKeyOrLeaveRow,
		OnLeaveCell,
		OnLeaveRow,
	}
}
