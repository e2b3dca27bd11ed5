// Stand-in for the vendor control library (not its code): which text renderer draws text.
namespace Infragistics.Win
{
	public enum TextRenderingMode
	{
		Default,
		GDI,
		GDIPlus,
	}
}
