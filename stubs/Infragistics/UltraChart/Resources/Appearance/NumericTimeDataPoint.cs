// Stand-in for the vendor control library (not its code): a number at a point in time.
using System;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class NumericTimeDataPoint : DataPointBase
	{
		public DateTime TimeValue { get; set; }
		public double NumericValue { get; set; }
	}
}
