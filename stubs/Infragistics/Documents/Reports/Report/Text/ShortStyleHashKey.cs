// Stand-in for the vendor control library (not its code): a key telling styles apart by font and brush.
namespace Infragistics.Documents.Reports.Report.Text
{
	public struct ShortStyleHashKey
	{
		private readonly Infragistics.Documents.Reports.Graphics.Font font;
		private readonly Infragistics.Documents.Reports.Graphics.Brush brush;

		public ShortStyleHashKey(Infragistics.Documents.Reports.Graphics.Font font, Infragistics.Documents.Reports.Graphics.Brush brush)
		{
			this.font = font;
			this.brush = brush;
		}

		public override bool Equals(object obj)
		{
			return obj is ShortStyleHashKey && object.Equals(((ShortStyleHashKey)obj).font, this.font) && object.Equals(((ShortStyleHashKey)obj).brush, this.brush);
		}

		public override int GetHashCode()
		{
			return (this.font == null ? 0 : this.font.GetHashCode()) ^ (this.brush == null ? 0 : this.brush.GetHashCode());
		}
	}
}
