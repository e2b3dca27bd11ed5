// Stand-in for the vendor control library (not its code): the default operator of a filter row cell.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FilterOperatorDefaultValue
	{
		Default,
		Equals,
		Contains,
		StartsWith,
	}
}
