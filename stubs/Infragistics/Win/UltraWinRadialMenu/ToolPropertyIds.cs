// Stand-in for the vendor control library (not its code): the ids of radial menu tool properties in change notices.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public enum ToolPropertyIds
	{
		ValueList,
		SelectedValue,
	}
}
