/*
 * Panel that joins docking layout as an area reporting priority level 700.
 */
using System.Windows.Forms;
using Infragistics.Win.UltraWinDock;

namespace TabbedMdiManager_Basic_Features
{
    public class TitlePanel : Panel, IDockingArea
    {
        #region IDockingArea Members

        public int PriorityLevel { get { return 700; } }

        #endregion
    }
}
