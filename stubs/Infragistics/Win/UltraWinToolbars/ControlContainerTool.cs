// Stand-in for the vendor control library (not its code): a tool that hosts a control of the form (named by ControlName).
namespace Infragistics.Win.UltraWinToolbars
{
	public class ControlContainerTool : ToolBase
	{
		public ControlContainerTool(string key) : base(key)
		{
		}

		public string ControlName { get; set; }
		public bool CanSetWidth { get; set; }
	}
}
