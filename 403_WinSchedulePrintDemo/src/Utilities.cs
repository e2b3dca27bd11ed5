using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinToolbars;

namespace WinSchedulePrintDemo
{
    /// <summary>
    /// The sample's helpers the main dialog calls; they are built once in the VB part of this
    /// sample (402_WinSchedulePrintDemoVB) and handed on to from here.
    /// </summary>
    internal static class Utilities
    {
        public static void InitializeOutlookHeaderLabel(UltraLabel label, UltraExplorerBarGroup group)
        {
            WinSchedule_Print_Demo_VB.Utilities.InitializeOutlookHeaderLabel(label, group);
        }

        public static void InitializeOutlookSplitterColor(Control.ControlCollection controls)
        {
            WinSchedule_Print_Demo_VB.Utilities.InitializeOutlookSplitterColor(controls);
        }

        public static bool IsToolChecked(ToolBase tool)
        {
            return WinSchedule_Print_Demo_VB.Utilities.IsToolChecked(tool);
        }
    }
}
