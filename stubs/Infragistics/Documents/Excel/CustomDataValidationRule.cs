// Stand-in for the vendor control library (not its code): a rule allowing a value when a formula is true.
namespace Infragistics.Documents.Excel
{
	public class CustomDataValidationRule : DataValidationRule
	{
		/// <summary>The formula, for example =B2&gt;C2.</summary>
		public string Formula { get; private set; }

		/// <summary>Sets the formula (the address is where its relative references are taken from); text that doesn't parse as a cell formula throws.</summary>
		public void SetFormula(string formula, string address)
		{
			Excel.Formula.Parse(formula, CellReferenceMode.A1);
			this.Formula = formula;
		}
	}
}
