// Stand-in for the vendor control library (not its code): what the checker does with a mistake it found.
namespace Infragistics.Win.UltraWinSpellChecker
{
	public enum SpellErrorAction
	{
		Default,
		Ignore,
		IgnoreAll,
		Replace
	}
}
