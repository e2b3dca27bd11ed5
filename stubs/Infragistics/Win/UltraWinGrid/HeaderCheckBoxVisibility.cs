// Stand-in for the vendor control library (not its code): whether column headers show a check box.
namespace Infragistics.Win.UltraWinGrid
{
	public enum HeaderCheckBoxVisibility
	{
		Default,
		Always,
		Never,
		WhenUsingCheckEditor,
	}
}
