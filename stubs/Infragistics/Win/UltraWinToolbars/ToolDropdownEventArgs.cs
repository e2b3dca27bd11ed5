// Stand-in for the vendor control library (not its code): the tool whose dropdown opened or closed.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ToolDropdownEventArgs : System.EventArgs
	{
		public ToolDropdownEventArgs(ToolBase tool)
		{
			this.Tool = tool;
		}

		public ToolBase Tool { get; private set; }
	}
}
