// Stand-in for the vendor control library (not its code): a legend of a composite chart, showing the chart layers added to it.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class CompositeLegend
	{
		private ChartLayerCollection chartLayers = new ChartLayerCollection();
		private BorderAppearance border = new BorderAppearance();
		private PaintElement pE = new PaintElement();

		public ChartLayerCollection ChartLayers
		{
			get { return this.chartLayers; }
			set { this.chartLayers = value; }
		}

		public BorderAppearance Border
		{
			get { return this.border; }
			set { this.border = value; }
		}

		public PaintElement PE
		{
			get { return this.pE; }
			set { this.pE = value; }
		}

		public Rectangle Bounds { get; set; }
		public MeasureType BoundsMeasureType { get; set; }
	}
}
