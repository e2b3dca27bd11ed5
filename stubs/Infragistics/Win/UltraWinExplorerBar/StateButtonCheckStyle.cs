// Stand-in for the vendor control library (not its code): how many state-button items of an explorer bar may be checked.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum StateButtonCheckStyle
	{
		SingleCheck,
		AllowMultipleCheck
	}
}
