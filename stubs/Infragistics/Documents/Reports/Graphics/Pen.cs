// Stand-in for the vendor control library (not its code): what report lines and borders are drawn with.
namespace Infragistics.Documents.Reports.Graphics
{
	public class Pen
	{
		public Pen(Color color, DashStyle dashStyle)
		{
			this.Color = color;
			this.DashStyle = dashStyle;
		}

		public Pen(Color color)
			: this(color, DashStyle.Solid)
		{
		}

		public Pen(Color color, float width)
			: this(color, DashStyle.Solid)
		{
			this.Width = width;
		}

		public Pen(Color color, float width, DashStyle dashStyle)
			: this(color, dashStyle)
		{
			this.Width = width;
		}

		public Color Color { get; private set; }
		public DashStyle DashStyle { get; private set; }
		public float Width { get; set; } = 1;

		/// <summary>Marks the pen as shared; the stand-in keeps it as it is.</summary>
		public void Seal()
		{
		}
	}
}
