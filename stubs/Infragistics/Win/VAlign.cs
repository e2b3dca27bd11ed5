// Stand-in for the vendor control library (not its code): vertical alignment of text (declared top to bottom: exporters compare the values).
namespace Infragistics.Win
{
	public enum VAlign
	{
		Default,
		Top,
		Middle,
		Bottom,
	}
}
