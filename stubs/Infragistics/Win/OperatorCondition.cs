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

		/// <summary>Met where the value compares with the operand as the operator asks (as the data type, else the operand's type; text without case unless CaseSensitive).</summary>
		public bool MeetsCondition(object value)
		{
			int? c = Compare(value, this.CompareValue, this.DataType, this.CaseSensitive);
			if (c == null)
				return this.ConditionOperator == ConditionOperator.NotEquals;
			switch (this.ConditionOperator)
			{
				case ConditionOperator.Equals: return c == 0;
				case ConditionOperator.NotEquals: return c != 0;
				case ConditionOperator.LessThan: return c < 0;
				case ConditionOperator.LessThanOrEqualTo: return c <= 0;
				case ConditionOperator.GreaterThan: return c > 0;
				default: return c >= 0;
			}
		}

		/// <summary>How the value compares with the operand as the data type (else the operand's); null where either is empty or the value is no such data.</summary>
		internal static int? Compare(object value, object operand, Type dataType, bool caseSensitive = false)
		{
			if (value == null || value is DBNull || operand == null || operand is DBNull)
				return null;
			Type type = dataType ?? operand.GetType();
			try
			{
				object a = Convert.ChangeType(value, type, System.Globalization.CultureInfo.CurrentCulture);
				object b = Convert.ChangeType(operand, type, System.Globalization.CultureInfo.CurrentCulture);
				if (a is string)
					return string.Compare((string)a, (string)b, caseSensitive ? StringComparison.CurrentCulture : StringComparison.CurrentCultureIgnoreCase);
				return ((IComparable)a).CompareTo(b);
			}
			catch (Exception e) when (e is FormatException || e is InvalidCastException || e is OverflowException)
			{
				return null;
			}
		}
	}
}
