// Stand-in for the vendor control library (not its code): how row heights are sized.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowSizing
	{
		Default,
		Fixed,
		Free,
		/// <summary>All rows of a band are sized together (the library spells it so).</summary>
		Sychronized,
		AutoFixed,
		AutoFree,
	}
}
