// Stand-in for the vendor control library (not its code): whether a grid column accepts empty values.
namespace Infragistics.Win.UltraWinGrid
{
	public enum Nullable
	{
		Disallow,
		EmptyString
	}
}
