// Stand-in for the vendor control library (not its code): kinds of glyphs drawn by elements.
namespace Infragistics.Win
{
	/// <summary>The callers name each kind two ways (CheckBox and CheckMark; RadioButton, Radio and OptionButton): one value each.</summary>
	public enum GlyphType
	{
		CheckBox,
		RadioButton,
		Radio = RadioButton,
		CheckMark = CheckBox,
		OptionButton = RadioButton,
	}
}
