// Stand-in for the vendor control library (not its code): how a chart surface is painted.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class PaintElement
	{
		public PaintElementType ElementType { get; set; }
		public Color Fill { get; set; }
		public Color Stroke { get; set; }
		public Color FillStopColor { get; set; }
		public byte FillOpacity { get; set; } = 255;
		public byte FillStopOpacity { get; set; } = 255;
		public GradientStyle FillGradientStyle { get; set; }
		public FillHatchStyle Hatch { get; set; }
		public int StrokeWidth { get; set; } = 1;
	}
}
