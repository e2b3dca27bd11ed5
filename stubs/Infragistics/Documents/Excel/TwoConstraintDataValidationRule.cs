// Stand-in for the vendor control library (not its code): a rule comparing a value with a lower and an upper constraint.
namespace Infragistics.Documents.Excel
{
	public class TwoConstraintDataValidationRule : DataValidationRule
	{
		public TwoConstraintDataValidationOperator ValidationOperator { get; set; }
		public DataValidationCriteria ValidationCriteria { get; set; }
		public object LowerConstraint { get; private set; }
		public object UpperConstraint { get; private set; }

		public void SetLowerConstraint(object value)
		{
			this.LowerConstraint = value;
		}

		public void SetUpperConstraint(object value)
		{
			this.UpperConstraint = value;
		}
	}
}
