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

		/// <summary>Met where the formula, with [ConditionValue] standing for the value, gives true (or a number other than 0); evaluated by ClosedXML's Excel formula engine.</summary>
		public bool MeetsCondition(object value)
		{
			if (string.IsNullOrEmpty(this.Formula))
				return false;
			string operand = value == null || value is DBNull ? "\"\""
				: value is bool ? ((bool)value ? "TRUE" : "FALSE")
				: value is IConvertible && !(value is string) && !(value is DateTime) && !(value is char) ? Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture)
				: "\"" + value.ToString().Replace("\"", "\"\"") + "\"";
			string expression = System.Text.RegularExpressions.Regex.Replace(this.Formula, @"\[ConditionValue\]", operand.Replace("$", "$$"), System.Text.RegularExpressions.RegexOptions.IgnoreCase);
			try
			{
				ClosedXML.Excel.XLCellValue result = ClosedXML.Excel.XLWorkbook.EvaluateExpr(expression);
				return result.IsBoolean ? result.GetBoolean() : result.IsNumber && result.GetNumber() != 0;
			}
			catch (Exception)
			{
				return false;
			}
		}
	}
}
