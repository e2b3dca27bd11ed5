// Stand-in for the vendor control library (not its code): horizontal alignment of text.
namespace Infragistics.Win
{
	public enum HAlign
	{
		Default,
		Center,
		Right
	}
}
