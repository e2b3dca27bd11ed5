// Stand-in for the vendor control library (not its code): data before a tool drops down its menu (cancelable).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class BeforeToolDropdownEventArgs : CancelEventArgs
	{
		public BeforeToolDropdownEventArgs(ToolBase tool)
		{
			this.Tool = tool;
		}

		public ToolBase Tool { get; private set; }
	}
}
