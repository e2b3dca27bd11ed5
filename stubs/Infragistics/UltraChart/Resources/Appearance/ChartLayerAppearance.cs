// Stand-in for the vendor control library (not its code): a layer of a composite chart: a chart type drawing some series in a chart area against two axes, keyed by Key.
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.UltraChart.Data.Series;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ChartLayerAppearance
	{
		private SeriesCollection series = new SeriesCollection();

		public SeriesCollection Series
		{
			get { return this.series; }
			set { this.series = value; }
		}

		public string Key { get; set; }
		public ChartType ChartType { get; set; }
		public ChartArea ChartArea { get; set; }
		public string ChartAreaKey { get; set; }
		public AxisItem AxisX { get; set; }
		public string AxisXKey { get; set; }
		public AxisItem AxisY { get; set; }
		public string AxisYKey { get; set; }
		public string SeriesList { get; set; }
	}
}
