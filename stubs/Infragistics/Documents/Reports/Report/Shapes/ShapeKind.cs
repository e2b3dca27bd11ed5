// Stand-in for the vendor control library (not its code): the kinds of shapes on a site.
namespace Infragistics.Documents.Reports.Report.Shapes
{
	internal enum ShapeKind
	{
		Rectangle,
		Ellipse,
		Pie,
		Arc,
		Line,
		Label,
		Polyline,
		Polygon,
		Path
	}
}
