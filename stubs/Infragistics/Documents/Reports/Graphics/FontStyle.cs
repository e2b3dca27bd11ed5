// Stand-in for the vendor control library (not its code): the style flags of a report font.
namespace Infragistics.Documents.Reports.Graphics
{
	[System.Flags]
	public enum FontStyle
	{
		Regular = 0,
		Bold = 1,
		Italic = 2,
		Underline = 4,
		Strikeout = 8
	}
}
