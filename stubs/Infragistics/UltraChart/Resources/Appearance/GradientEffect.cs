// Stand-in for the vendor control library (not its code): a gradient effect of a chart.
using System.Drawing;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class GradientEffect
	{
		public Color Color { get; set; }
		public bool Enabled { get; set; }
	}
}
