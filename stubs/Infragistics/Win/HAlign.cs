// Stand-in for the vendor control library (not its code): horizontal alignment of text (declared left to right: exporters compare the values).
namespace Infragistics.Win
{
	public enum HAlign
	{
		Default,
		Left,
		Center,
		Right,
	}
}
