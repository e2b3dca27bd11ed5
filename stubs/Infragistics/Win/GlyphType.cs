// Stand-in for the vendor control library (not its code): kinds of glyphs drawn by elements.
namespace Infragistics.Win
{
	public enum GlyphType
	{
		CheckBox,
		RadioButton,
		Radio,
		CheckMark,
		OptionButton,
	}
}
