// Stand-in for the vendor control library (not its code): what a report area is painted with (a brush and a drawing).
using Infragistics.Documents.Reports.Graphics;

namespace Infragistics.Documents.Reports.Report
{
	public class Background
	{
		public Background(Brush brush)
		{
			this.Brush = brush;
		}

		public Background(Brush brush, IDrawing drawing)
		{
			this.Brush = brush;
			this.Drawing = drawing;
		}

		public Background(Color color)
			: this(new SolidColorBrush(color))
		{
		}

		public Brush Brush { get; private set; }
		public IDrawing Drawing { get; private set; }
	}
}
