// Stand-in for the vendor control library (not its code): a brush of one colour.
namespace Infragistics.Documents.Reports.Graphics
{
	public class SolidColorBrush : Brush
	{
		public SolidColorBrush(Color color)
		{
			this.Color = color;
		}

		public Color Color { get; private set; }
	}
}
