// Stand-in for the vendor control library (not its code): a condition that the value lies between two bounds.
using System;

namespace Infragistics.Win
{
	public class RangeCondition : ICondition
	{
		public RangeCondition(object minimumValue, object maximumValue, Type dataType)
		{
			this.MinimumValue = minimumValue;
			this.MaximumValue = maximumValue;
			this.DataType = dataType;
		}

		public object MinimumValue { get; set; }
		public object MaximumValue { get; set; }
		public Type DataType { get; set; }

		/// <summary>Met where the value, as the data type, lies between the bounds (both included).</summary>
		public bool MeetsCondition(object value)
		{
			return OperatorCondition.Compare(value, this.MinimumValue, this.DataType) >= 0 && OperatorCondition.Compare(value, this.MaximumValue, this.DataType) <= 0;
		}
	}
}
