// Stand-in for the vendor control library (not its code): what a ribbon asks to let the user customize it and its quick access toolbar.
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public interface IRibbonCustomizationProvider
	{
		bool AllowQATCustomizationResolved { get; }
		bool AllowRibbonCustomizationResolved { get; }
		DialogResult ShowCustomizationDialog(UltraToolbarsManager manager, RibbonCustomizationType customizationType);
	}
}
