// Stand-in for the vendor control library (not its code): a rounded corner of a border.
namespace Infragistics.Documents.Reports.Report
{
	public class Corner
	{
		public Corner(Infragistics.Documents.Reports.Graphics.Pen pen, float radius)
		{
			this.Pen = pen;
			this.Radius = radius;
		}

		public Infragistics.Documents.Reports.Graphics.Pen Pen { get; set; }
		public float Radius { get; set; }
	}
}
