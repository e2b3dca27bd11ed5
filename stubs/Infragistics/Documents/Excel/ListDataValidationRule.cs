// Stand-in for the vendor control library (not its code): a rule allowing a cell only the values of a list.
namespace Infragistics.Documents.Excel
{
	public class ListDataValidationRule
	{
		/// <summary>The formula giving the allowed values, for example =Lists!$A$1:$A$3.</summary>
		public string ValuesFormula { get; private set; }
		/// <summary>Whether a value not in the list is refused with a message.</summary>
		public bool ShowErrorMessageForInvalidValue { get; set; } = true;

		/// <summary>Sets the formula of the allowed values (the address is where relative references are taken from).</summary>
		public void SetValuesFormula(string valuesFormula, string address)
		{
			this.ValuesFormula = valuesFormula;
		}
	}
}
