// Stand-in for the vendor control library (not its code): the chart's data settings (its data source and how empty points show).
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
		public bool SwapRowsAndColumns { get; set; }

		/// <summary>The table, view or list the chart shows; read again by DataBind.</summary>
		public object DataSource { get; set; }

		private EmptyAppearance emptyStyle = new EmptyAppearance();

		public EmptyAppearance EmptyStyle
		{
			get { return this.emptyStyle; }
			set { this.emptyStyle = value; }
		}

		/// <summary>Redraws the chart with the current data source.</summary>
		public void DataBind()
		{
			this.UpdateAll(true, true);
		}
	}
}
