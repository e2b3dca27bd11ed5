// Stand-in for the vendor control library (not its code): a numeric value range of a gauge scale.
namespace Infragistics.UltraGauge.Resources
{
	public class NumericAxis : Axis
	{
		public NumericAxis()
		{
		}

		public NumericAxis(double startValue, double endValue, double tickmarkInterval)
		{
			this.StartValue = startValue;
			this.EndValue = endValue;
			this.TickmarkInterval = tickmarkInterval;
		}

		public double StartValue { get; set; }
		public double EndValue { get; set; }
		public double TickmarkInterval { get; set; }
	}
}
