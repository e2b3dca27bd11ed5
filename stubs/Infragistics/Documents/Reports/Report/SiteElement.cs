// Stand-in for the vendor control library (not its code): an area placing texts at given positions.
namespace Infragistics.Documents.Reports.Report
{
	internal class SiteElement : ReportElement, ISite
	{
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
