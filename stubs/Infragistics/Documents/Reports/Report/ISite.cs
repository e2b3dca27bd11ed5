// Stand-in for the vendor control library (not its code): an area that places content at given positions.
namespace Infragistics.Documents.Reports.Report
{
	public interface ISite
	{
		/// <summary>Text placed at x, y (points from the site's top left), rotated by the degrees counter-clockwise.</summary>
		Text.IText AddText(float x, float y, int rotation);
		Text.IText AddText(float x, float y);
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Width Width { get; set; }
		Height Height { get; set; }
		Shapes.IShapes Shapes { get; }
	}
}
