// Stand-in for the vendor control library (not its code): the spell checker's settings for one control.
namespace Infragistics.Win.UltraWinSpellChecker
{
	public class SpellCheckerSettings
	{
		public SpellCheckerSettings()
		{
		}

		public SpellCheckerSettings(bool spellCheckingEnabled)
		{
			this.SpellCheckingEnabled = spellCheckingEnabled;
		}

		public bool SpellCheckingEnabled { get; set; }
	}
}
