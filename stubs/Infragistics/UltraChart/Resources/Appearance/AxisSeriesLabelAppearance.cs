// Stand-in for the vendor control library (not its code): the series labels of a chart axis.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AxisSeriesLabelAppearance
	{
		private AxisLabelLayoutAppearance layout = new AxisLabelLayoutAppearance();

		public AxisLabelLayoutAppearance Layout
		{
			get { return this.layout; }
			set { this.layout = value; }
		}

		public bool Flip { get; set; }
		public Font Font { get; set; }
		public Color FontColor { get; set; }
		public string FormatString { get; set; }
		public StringAlignment HorizontalAlign { get; set; }
		public StringAlignment VerticalAlign { get; set; }
		public TextOrientation Orientation { get; set; }
		public int OrientationAngle { get; set; }
		public bool Visible { get; set; } = true;
	}
}
