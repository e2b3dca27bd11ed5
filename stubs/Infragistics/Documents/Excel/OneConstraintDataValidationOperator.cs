// Stand-in for the vendor control library (not its code): the comparisons of a rule with one constraint.
namespace Infragistics.Documents.Excel
{
	public enum OneConstraintDataValidationOperator
	{
		EqualTo,
		GreaterThan,
		GreaterThanOrEqualTo,
		LessThan,
		LessThanOrEqualTo,
		NotEqualTo
	}
}
