// Stand-in for the vendor control library (not its code): the chart's drawing core (its bounds and layers).
using System.Drawing;
using Infragistics.UltraChart.Core.Layers;

namespace Infragistics.UltraChart.Core
{
	public class ChartCore
	{
		private readonly Layer borderLayer = new Layer();
		private readonly ChartLayer chartLayer = new ChartLayer(null);

		public Rectangle GridLayerBounds { get; set; }

		public Layer GetBorderLayer()
		{
			return this.borderLayer;
		}

		public ChartLayer GetChartLayer()
		{
			return this.chartLayer;
		}
	}
}
