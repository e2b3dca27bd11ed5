// Stand-in for the vendor control library (not its code): the drawn shape of one data point.
using System.Drawing;

namespace Infragistics.UltraChart.Core.Primitives
{
	public class DataPoint : Primitive
	{
		public Point point;
		public Polyline PolylineParent;

		/// <summary>The data value the point shows.</summary>
		public object Value { get; set; }
	}
}
