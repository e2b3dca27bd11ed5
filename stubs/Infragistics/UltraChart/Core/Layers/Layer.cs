// Stand-in for the vendor control library (not its code): a layer of a chart's drawing.
using System.Drawing;

namespace Infragistics.UltraChart.Core.Layers
{
	public class Layer
	{
		public Rectangle OuterBound { get; set; }
	}
}
