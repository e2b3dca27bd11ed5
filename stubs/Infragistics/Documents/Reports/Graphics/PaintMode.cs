// Stand-in for the vendor control library (not its code): whether a canvas shape is filled, stroked or both.
namespace Infragistics.Documents.Reports.Graphics
{
	public enum PaintMode
	{
		Stroke,
		Fill,
		FillStroke,
		PenBrush = FillStroke
	}
}
