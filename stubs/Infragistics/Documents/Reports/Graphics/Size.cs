// Stand-in for the vendor control library (not its code): a size in points.
namespace Infragistics.Documents.Reports.Graphics
{
	public struct Size
	{
		public Size(float width, float height)
		{
			this.Width = width;
			this.Height = height;
		}

		public float Width;
		public float Height;
	}
}
