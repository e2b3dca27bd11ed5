// Stand-in for the vendor control library (not its code): a rule allowing a cell only the values of a list.
namespace Infragistics.Documents.Excel
{
	public class ListDataValidationRule : DataValidationRule
	{
		/// <summary>The formula giving the allowed values, for example =Lists!$A$1:$A$3.</summary>
		public string ValuesFormula { get; private set; }
		/// <summary>Whether the cell shows a drop down of the allowed values.</summary>
		public bool ShowDropdown { get; set; } = true;

		/// <summary>Sets the formula of the allowed values (the address is where relative references are taken from); text that doesn't parse as a cell formula throws.</summary>
		public void SetValuesFormula(string valuesFormula, string address)
		{
			Formula.Parse(valuesFormula, CellReferenceMode.A1);
			this.ValuesFormula = valuesFormula;
		}
	}
}
