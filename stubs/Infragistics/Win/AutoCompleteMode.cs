// Stand-in for the vendor control library (not its code): how an editor completes typed text.
namespace Infragistics.Win
{
	public enum AutoCompleteMode
	{
		Suggest,
		SuggestAppend,
		Default,
		Append,
		None,
	}
}
