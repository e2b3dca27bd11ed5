// Stand-in for the vendor control library (not its code): a chart series: key, label, palette and points.
using System;
using Infragistics.UltraChart.Resources.Appearance;

namespace Infragistics.UltraChart.Data.Series
{
	public interface ISeries : ICloneable
	{
		string Key { get; set; }
		string Label { get; set; }
		PaintElementCollection PEs { get; }
		IProvideDataPoints GetPoints();
	}
}
