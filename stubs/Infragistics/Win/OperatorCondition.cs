// Stand-in for the vendor control library (not its code): a condition that compares the value with an operand.
using System;

namespace Infragistics.Win
{
	public class OperatorCondition : ICondition
	{
		public OperatorCondition(ConditionOperator conditionOperator, object compareValue)
		{
			this.ConditionOperator = conditionOperator;
			this.CompareValue = compareValue;
		}

		public OperatorCondition(ConditionOperator conditionOperator, object compareValue, bool caseSensitive, Type dataType)
			: this(conditionOperator, compareValue)
		{
			this.CaseSensitive = caseSensitive;
			this.DataType = dataType;
		}

		public bool CaseSensitive { get; set; }
		public Type DataType { get; set; }

		public ConditionOperator ConditionOperator { get; set; }
		public object CompareValue { get; set; }
	}
}
