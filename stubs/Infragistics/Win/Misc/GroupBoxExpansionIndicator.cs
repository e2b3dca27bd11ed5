// Stand-in for the vendor control library (not its code): what an expandable group box's header shows to expand or collapse it.
namespace Infragistics.Win.Misc
{
	public enum GroupBoxExpansionIndicator
	{
		Default,
		None,
		CheckBox
	}
}
