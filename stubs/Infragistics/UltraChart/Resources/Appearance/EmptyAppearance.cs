// Stand-in for the vendor control library (not its code): how a chart shows empty data points.
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class EmptyAppearance
	{
		private LineStyle lineStyle = new LineStyle();

		public LineStyle LineStyle
		{
			get { return this.lineStyle; }
			set { this.lineStyle = value; }
		}

		public string Text { get; set; }
	}
}
