// Stand-in for the vendor control library (not its code): a brush running from a colour in the centre to another at the edge.
namespace Infragistics.Documents.Reports.Graphics
{
	public class RadialGradientBrush : Brush
	{
		public RadialGradientBrush(Color color1, Color color2)
		{
			this.Color1 = color1;
			this.Color2 = color2;
		}

		public Color Color1 { get; private set; }
		public Color Color2 { get; private set; }
	}
}
