// Stand-in for the vendor control library (not its code): a condition given by a formula.
using System;

namespace Infragistics.Win
{
	public class FormulaCondition : ICondition
	{
		public FormulaCondition(Infragistics.Win.CalcEngine.IFormulaProvider formulaProvider, string formula)
		{
			this.FormulaProvider = formulaProvider;
			this.Formula = formula;
		}

		public Infragistics.Win.CalcEngine.IFormulaProvider FormulaProvider { get; set; }
		public string Formula { get; set; }
	}
}
