// Stand-in for the vendor control library (not its code): the four corners of a border.
namespace Infragistics.Documents.Reports.Report
{
	public class Corners
	{
		public Corners(Infragistics.Documents.Reports.Graphics.Pen pen, float radius)
		{
			this.TopLeft = new Corner(pen, radius);
			this.TopRight = new Corner(pen, radius);
			this.BottomLeft = new Corner(pen, radius);
			this.BottomRight = new Corner(pen, radius);
		}

		public Corner TopLeft { get; set; }
		public Corner TopRight { get; set; }
		public Corner BottomLeft { get; set; }
		public Corner BottomRight { get; set; }
	}
}
