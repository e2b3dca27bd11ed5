// Stand-in for the vendor control library (not its code): the indents of text in points.
namespace Infragistics.Documents.Reports.Report
{
	public class Indents
	{
		public Indents()
		{
		}

		public Indents(float all)
		{
			this.Left = this.Top = this.Right = this.Bottom = all;
		}

		public float First { get; set; }
		public float Left { get; set; }
		public float Top { get; set; }
		public float Right { get; set; }
		public float Bottom { get; set; }
	}
}
