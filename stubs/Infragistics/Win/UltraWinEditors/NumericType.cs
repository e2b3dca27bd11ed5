// Stand-in for the vendor control library (not its code): the kind of number a numeric editor edits.
namespace Infragistics.Win.UltraWinEditors
{
	public enum NumericType
	{
		Integer,
		Double
	}
}
