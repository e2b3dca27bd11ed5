// Stand-in for the vendor control library (not its code): the kind of value a constraint rule compares.
namespace Infragistics.Documents.Excel
{
	public enum DataValidationCriteria
	{
		Date,
		Decimal,
		TextLength,
		Time,
		WholeNumber
	}
}
