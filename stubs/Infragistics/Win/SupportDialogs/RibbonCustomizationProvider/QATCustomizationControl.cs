// Stand-in for the vendor control library (not its code): the control in which the user customizes the quick access toolbar's tools (shown plainly: a list of the manager's tools).
namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public class QATCustomizationControl : ToolsCustomizationControl
	{
	}
}
