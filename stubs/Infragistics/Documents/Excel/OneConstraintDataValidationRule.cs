// Stand-in for the vendor control library (not its code): a rule comparing a value with one constraint.
namespace Infragistics.Documents.Excel
{
	public class OneConstraintDataValidationRule : DataValidationRule
	{
		public OneConstraintDataValidationOperator ValidationOperator { get; set; }
		public DataValidationCriteria ValidationCriteria { get; set; }
		/// <summary>The constraint value set (a number or a date).</summary>
		public object Constraint { get; private set; }

		public void SetConstraint(object value)
		{
			this.Constraint = value;
		}
	}
}
