// Stand-in for the vendor control library (not its code): a rule that allows any value (only its messages apply).
namespace Infragistics.Documents.Excel
{
	public class AnyValueDataValidationRule : DataValidationRule
	{
	}
}
