// Stand-in for the vendor control library (not its code): the margins of a page in points.
namespace Infragistics.Documents.Reports.Report
{
	public class PageMargins
	{
		/// <summary>Half an inch on each side.</summary>
		public static readonly PageMargins Narrow = new PageMargins(36, 36, 36, 36);

		public PageMargins(float left, float top, float right, float bottom)
		{
			this.Left = left;
			this.Top = top;
			this.Right = right;
			this.Bottom = bottom;
		}

		public float Left { get; private set; }
		public float Top { get; private set; }
		public float Right { get; private set; }
		public float Bottom { get; private set; }
	}
}
