// Stand-in for the vendor control library (not its code): the comparisons of a rule with two constraints.
namespace Infragistics.Documents.Excel
{
	public enum TwoConstraintDataValidationOperator
	{
		Between,
		NotBetween
	}
}
