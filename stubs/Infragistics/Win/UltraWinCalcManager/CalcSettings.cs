// Stand-in for the vendor control library (not its code): the formula settings the calc manager keeps for a control.
namespace Infragistics.Win.UltraWinCalcManager
{
	public class CalcSettings
	{
		public CalcSettings()
		{
		}

		/// <summary>The designer's form: alias, a second setting the stand-in does not keep, the formula, the name of the control's property that holds its value, and the error icon.</summary>
		public CalcSettings(string alias, object context, string formula, string propertyName, CalcErrorIconAlignment errorIconAlignment, object errorIcon)
		{
			Alias = alias;
			Formula = formula;
			PropertyName = propertyName;
			ErrorIconAlignment = errorIconAlignment;
			ErrorIcon = errorIcon;
		}

		public string Alias { get; set; }
		public string Formula { get; set; }
		public string PropertyName { get; set; }
		public CalcErrorIconAlignment ErrorIconAlignment { get; set; }
		public object ErrorIcon { get; set; }
	}
}
