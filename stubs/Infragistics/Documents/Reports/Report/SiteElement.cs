// Stand-in for the vendor control library (not its code): an area placing texts at given positions.
namespace Infragistics.Documents.Reports.Report
{
	internal class SiteElement : ReportElement, ISite
	{
		private readonly Shapes.ShapeCollection shapes = new Shapes.ShapeCollection();

		public Shapes.IShapes Shapes
		{
			get { return this.shapes; }
		}

		internal Shapes.ShapeCollection ShapeList
		{
			get { return this.shapes; }
		}

		/// <summary>Where each image added at a position goes.</summary>
		internal readonly System.Collections.Generic.Dictionary<ImageElement, System.Drawing.PointF> ImagePositions = new System.Collections.Generic.Dictionary<ImageElement, System.Drawing.PointF>();

		public IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image, float x, float y)
		{
			ImageElement element = (ImageElement)this.AddImage(image);
			this.ImagePositions[element] = new System.Drawing.PointF(x, y);
			return element;
		}

		public Text.IText AddText(float x, float y)
		{
			return this.AddText(x, y, 0);
		}

		public Text.IText AddText(float x, float y, int rotation)
		{
			Text.TextElement text = this.Add(new Text.TextElement());
			text.X = x;
			text.Y = y;
			text.Rotation = rotation;
			return text;
		}
	}
}
