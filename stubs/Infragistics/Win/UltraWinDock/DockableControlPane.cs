// Stand-in for the vendor control library (not its code): a dockable pane showing one control.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class DockableControlPane : DockablePaneBase
	{
		public DockableControlPane(Guid id, Guid floatingParentId, int floatingIndex, Guid dockedParentId, int dockedIndex) : base(id)
		{
		}

		public Control Control { get; set; }
		public Rectangle OriginalControlBounds { get; set; }
	}
}
