// Stand-in for the vendor control library (not its code): how text that does not fit is cut.
namespace Infragistics.Win
{
	public enum TextTrimming
	{
		Default,
		None,
		EllipsisCharacter,
		EllipsisWord,
		Character,
		Word,
	}
}
