// Stand-in for the vendor control library (not its code): vertical alignment of text.
namespace Infragistics.Win
{
	public enum VAlign
	{
		Default,
		Middle
	}
}
