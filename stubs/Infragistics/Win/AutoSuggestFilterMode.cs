// Stand-in for the vendor control library (not its code): the AutoSuggestFilterMode enumeration (how suggestions match the typed text).
namespace Infragistics.Win
{
	public enum AutoSuggestFilterMode
	{
		Default,
		StartsWith,
		Contains
	}
}
