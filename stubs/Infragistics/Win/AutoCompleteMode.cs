// Stand-in for the vendor control library (not its code): how an editor completes typed text.
namespace Infragistics.Win
{
	public enum AutoCompleteMode
	{
		Default,
		None,
		Append,
		Suggest,
		SuggestAppend,
	}
}
