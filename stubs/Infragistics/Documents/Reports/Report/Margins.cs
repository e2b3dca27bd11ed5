// Stand-in for the vendor control library (not its code): the margins of the pages of a section in points.
namespace Infragistics.Documents.Reports.Report
{
	public class Margins
	{
		public Margins()
		{
		}

		public Margins(float all)
		{
			this.All = all;
		}

		public Margins(float horizontal, float vertical)
		{
			this.Horizontal = horizontal;
			this.Vertical = vertical;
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

		public float Left { get; set; } = 36;
		public float Top { get; set; } = 36;
		public float Right { get; set; } = 36;
		public float Bottom { get; set; } = 36;
	}
}
