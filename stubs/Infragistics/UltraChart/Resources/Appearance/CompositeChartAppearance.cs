// Stand-in for the vendor control library (not its code): the areas, layers, legends and series of a composite chart.
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class CompositeChartAppearance
	{
		private readonly ChartAreaCollection chartAreas = new ChartAreaCollection();
		private readonly ChartLayerCollection chartLayers = new ChartLayerCollection();
		private readonly CompositeLegendCollection legends = new CompositeLegendCollection();
		private readonly SeriesCollection series;

		public CompositeChartAppearance(IChartComponent component)
		{
			this.series = new SeriesCollection(component);
		}

		public ChartAreaCollection ChartAreas
		{
			get { return this.chartAreas; }
		}

		public ChartLayerCollection ChartLayers
		{
			get { return this.chartLayers; }
		}

		public CompositeLegendCollection Legends
		{
			get { return this.legends; }
		}

		public SeriesCollection Series
		{
			get { return this.series; }
		}
	}
}
