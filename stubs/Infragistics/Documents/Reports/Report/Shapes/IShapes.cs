// Stand-in for the vendor control library (not its code): the shapes of a site.
namespace Infragistics.Documents.Reports.Report.Shapes
{
	public interface IShapes
	{
		IRectangle AddRectangle();
		IEllipse AddEllipse();
		IPie AddPie();
		IArc AddArc();
		ILine AddLine();
		ILabel AddLabel();
		IPolyline AddPolyline();
		IPolygon AddPolygon();
		IPath AddPath();
	}
}
