// Stand-in for the vendor control library (not its code): whether the user may resize columns.
namespace Infragistics.Win.UltraWinGrid
{
	public enum AllowColSizing
	{
		Default,
		None,
		Free,
		Synchronized
	}
}
