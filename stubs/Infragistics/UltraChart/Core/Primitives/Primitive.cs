// Stand-in for the vendor control library (not its code): base of the shapes a chart layer draws; knows the data point it shows.
using Infragistics.UltraChart.Resources.Appearance;

namespace Infragistics.UltraChart.Core.Primitives
{
	public abstract class Primitive
	{
		public int Column { get; set; }
		public IDataPoint DataPoint { get; set; }
	}
}
