// Stand-in for the vendor control library (not its code): a line annotation of a chart.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class LineAnnotation : Annotation
	{
		private Location offset = new Location();
		private LineStyle style = new LineStyle();

		public Location Offset
		{
			get { return this.offset; }
			set { this.offset = value; }
		}

		public LineStyle Style
		{
			get { return this.style; }
			set { this.style = value; }
		}

		public Color Color { get; set; }
	}
}
