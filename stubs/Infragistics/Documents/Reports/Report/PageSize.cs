// Stand-in for the vendor control library (not its code): the size of a page in points.
namespace Infragistics.Documents.Reports.Report
{
	public class PageSize
	{
		public PageSize(float width, float height)
		{
			this.Width = width;
			this.Height = height;
		}

		/// <summary>Points.</summary>
		public float Width { get; private set; }
		public float Height { get; private set; }
	}
}
