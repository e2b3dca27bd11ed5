// Stand-in for the vendor control library (not its code): how the paragraphs of a list level are bulleted or numbered.
namespace Infragistics.Documents.Word
{
	public enum AutomaticNumberingStyle
	{
		Bullet,
		Decimal,
		LowerLetter,
		UpperLetter,
		LowerRoman,
		UpperRoman
	}
}
