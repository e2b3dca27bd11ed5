// Stand-in for the vendor control library (not its code): a named value of the calc manager, given by a formula that other formulas read as [//Key].
namespace Infragistics.Win.UltraWinCalcManager
{
	public class NamedReference
	{
		private string formula;

		/// <summary>The designer's form: key, formula and two settings the stand-in does not keep.</summary>
		public NamedReference(string key, string formula, object context, object tag)
		{
			this.Key = key;
			this.formula = formula;
		}

		public string Key { get; private set; }

		/// <summary>The manager it belongs to (set when it is added to the manager's NamedReferences).</summary>
		internal UltraCalcManager CalcManager { get; set; }

		/// <summary>A new formula is evaluated at once: the manager recalculates the formulas that read it.</summary>
		public string Formula
		{
			get { return this.formula; }
			set
			{
				this.formula = value;
				if (this.CalcManager != null)
					this.CalcManager.ReCalc();
			}
		}

		/// <summary>The formula's value (an error value when it does not evaluate).</summary>
		public Infragistics.Win.CalcEngine.UltraCalcValue FormulaResult
		{
			get
			{
				object result = this.CalcManager == null ? null : this.CalcManager.EvaluateNamedReference(this);
				return new Infragistics.Win.CalcEngine.UltraCalcValue(result ?? new Infragistics.Win.CalcEngine.UltraCalcErrorValue(Infragistics.Win.CalcEngine.UltraCalcErrorCode.Value));
			}
		}
	}
}
