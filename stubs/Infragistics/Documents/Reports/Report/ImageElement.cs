// Stand-in for the vendor control library (not its code): an image placed in a report.
namespace Infragistics.Documents.Reports.Report
{
	internal class ImageElement : ReportElement, IImage, IMetafile
	{
		internal ImageElement(Infragistics.Documents.Reports.Graphics.Image image)
		{
			this.Image = image;
		}

		internal Infragistics.Documents.Reports.Graphics.Image Image { get; private set; }
		internal string TransparentColor { get; private set; }

		public bool KeepRatio { get; set; }

		public void SetTransparentColor(string color)
		{
			this.TransparentColor = color;
		}
	}
}
