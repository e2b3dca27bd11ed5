// Stand-in for the vendor control library (not its code): the base of the glyph descriptions check boxes and option buttons draw with.
namespace Infragistics.Win
{
	public abstract class GlyphInfoBase
	{
	}
}
