// Stand-in for the vendor control library (not its code): whether the user may move columns.
namespace Infragistics.Win.UltraWinGrid
{
	public enum AllowColMoving
	{
		Default,
		NotAllowed
	}
}
