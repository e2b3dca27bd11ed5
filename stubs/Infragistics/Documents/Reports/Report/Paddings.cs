// Stand-in for the vendor control library (not its code): the space inside a report area around its content, in points.
namespace Infragistics.Documents.Reports.Report
{
	public class Paddings
	{
		public Paddings(float left, float right, float top, float bottom)
		{
			this.Left = left;
			this.Right = right;
			this.Top = top;
			this.Bottom = bottom;
		}

		public Paddings()
		{
		}

		public Paddings(float all)
		{
			this.All = all;
		}

		public float All
		{
			set { this.Left = this.Top = this.Right = this.Bottom = value; }
		}

		public float Horizontal
		{
			set { this.Left = this.Right = value; }
		}

		public float Vertical
		{
			set { this.Top = this.Bottom = value; }
		}

		public float Left { get; set; }
		public float Right { get; set; }
		public float Top { get; set; }
		public float Bottom { get; set; }
	}
}
