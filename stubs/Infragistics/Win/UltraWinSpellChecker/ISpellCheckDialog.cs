// Stand-in for the vendor control library (not its code): a spell check dialog the checker shows.
namespace Infragistics.Win.UltraWinSpellChecker
{
	public interface ISpellCheckDialog
	{
	}
}
