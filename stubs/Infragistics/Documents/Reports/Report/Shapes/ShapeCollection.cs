// Stand-in for the vendor control library (not its code): the shapes of a site, in the order added.
using System.Collections.Generic;
namespace Infragistics.Documents.Reports.Report.Shapes
{
	internal class ShapeCollection : List<Shape>, IShapes
	{
		private Shape New(ShapeKind kind)
		{
			Shape shape = new Shape(kind);
			this.Add(shape);
			return shape;
		}

		public IRectangle AddRectangle() { return this.New(ShapeKind.Rectangle); }
		public IEllipse AddEllipse() { return this.New(ShapeKind.Ellipse); }
		public IPie AddPie() { return this.New(ShapeKind.Pie); }
		public IArc AddArc() { return this.New(ShapeKind.Arc); }
		public ILine AddLine() { return this.New(ShapeKind.Line); }
		public ILabel AddLabel() { return this.New(ShapeKind.Label); }
		public IPolyline AddPolyline() { return this.New(ShapeKind.Polyline); }
		public IPolygon AddPolygon() { return this.New(ShapeKind.Polygon); }
		public IPath AddPath() { return this.New(ShapeKind.Path); }
	}
}
