// Stand-in for the vendor control library (not its code): the chart's data settings.
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class DataAppearance : ChartAppearance
	{
		public DataAppearance()
		{
		}

		public DataAppearance(IChartComponent chartComponent) : base(chartComponent)
		{
		}

		public bool ZeroAligned { get; set; }
	}
}
