// Stand-in for the vendor control library (not its code): a line annotation of a chart ending in an image.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class LineImageAnnotation : Annotation
	{
		private Location offset = new Location();
		private LineStyle lineStyle = new LineStyle();

		public Location Offset
		{
			get { return this.offset; }
			set { this.offset = value; }
		}

		public LineStyle LineStyle
		{
			get { return this.lineStyle; }
			set { this.lineStyle = value; }
		}

		public Image Image { get; set; }
		public int LineThickness { get; set; }
	}
}
