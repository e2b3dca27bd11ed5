// Stand-in for the vendor control library (not its code): how row heights are sized.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowSizing
	{
		Default,
		Fixed,
		Free,
		AutoFixed,
		AutoFree,
	}
}
