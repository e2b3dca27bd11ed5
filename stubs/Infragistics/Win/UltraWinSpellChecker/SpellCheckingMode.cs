// Stand-in for the vendor control library (not its code): when a spell checker checks the text of its controls.
namespace Infragistics.Win.UltraWinSpellChecker
{
	public enum SpellCheckingMode
	{
		AsYouType,
		SpellCheckDialog
	}
}
