// Stand-in for the vendor control library (not its code): a brush painting a pattern of lines.
namespace Infragistics.Documents.Reports.Graphics
{
	public class HatchBrush : Brush
	{
		public HatchBrush(HatchStyle hatchStyle, Color foreColor, Color backColor)
		{
			this.HatchStyle = hatchStyle;
			this.ForeColor = foreColor;
			this.BackColor = backColor;
		}

		public HatchStyle HatchStyle { get; private set; }
		public Color ForeColor { get; private set; }
		public Color BackColor { get; private set; }
	}
}
