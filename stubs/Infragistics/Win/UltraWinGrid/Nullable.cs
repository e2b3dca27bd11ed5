// Stand-in for the vendor control library (not its code): whether a grid column accepts empty values.
namespace Infragistics.Win.UltraWinGrid
{
	public enum Nullable
	{
		/// <summary>The default: an emptied cell of a data table's field holds DBNull, other cells an empty text or no value.</summary>
		Automatic,
		Disallow,
		EmptyString
	}
}
