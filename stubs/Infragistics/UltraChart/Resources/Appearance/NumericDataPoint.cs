// Stand-in for the vendor control library (not its code): a labelled number.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class NumericDataPoint : DataPointBase
	{
		public NumericDataPoint()
		{
		}

		public NumericDataPoint(double value, string label, bool empty)
		{
			this.Value = value;
			this.Label = label;
			this.Empty = empty;
		}

		public double Value { get; set; }
	}
}
