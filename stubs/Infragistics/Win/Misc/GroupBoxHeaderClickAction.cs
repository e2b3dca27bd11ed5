// Stand-in for the vendor control library (not its code): what a click on an expandable group box's header does.
namespace Infragistics.Win.Misc
{
	public enum GroupBoxHeaderClickAction
	{
		Default,
		None,
		ToggleExpansion,
		Toggle
	}
}
