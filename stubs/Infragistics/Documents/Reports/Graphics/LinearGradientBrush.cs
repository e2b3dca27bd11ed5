// Stand-in for the vendor control library (not its code): a brush running from one colour to another along an angle.
namespace Infragistics.Documents.Reports.Graphics
{
	public class LinearGradientBrush : Brush
	{
		public LinearGradientBrush(Color color1, Color color2, float angle)
		{
			this.Color1 = color1;
			this.Color2 = color2;
			this.Angle = angle;
		}

		/// <summary>Runs through the blend's colours; painted here from the first to the last.</summary>
		public LinearGradientBrush(ColorBlend colorBlend, float angle)
			: this(colorBlend.Colors[0], colorBlend.Colors[colorBlend.Colors.Count - 1], angle)
		{
			this.ColorBlend = colorBlend;
		}

		public Color Color1 { get; private set; }
		public Color Color2 { get; private set; }
		/// <summary>Degrees: 0 runs left to right, 90 top to bottom.</summary>
		public float Angle { get; private set; }
		public ColorBlend ColorBlend { get; private set; }

		/// <summary>A glass brush, painted here as a top-to-bottom gradient of the two colours.</summary>
		public static LinearGradientBrush CreateGlassBrush(Color color1, Color color2, GlassGradientStyle style)
		{
			return new LinearGradientBrush(color1, color2, 90);
		}
	}
}
