// Stand-in for the vendor control library (not its code): a change of the quick access toolbar.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	public class QuickAccessToolbarModifiedEventArgs : EventArgs
	{
		public QuickAccessToolbarModifiedEventArgs(QuickAccessToolbarChangeType changeType, ToolBase tool)
		{
			this.QuickAccessToolbarChangeType = changeType;
			this.Tool = tool;
		}

		public QuickAccessToolbarChangeType QuickAccessToolbarChangeType { get; private set; }
		public ToolBase Tool { get; private set; }
	}
}
