// Stand-in for the vendor control library (not its code): a tool that drops down a menu of tools.
namespace Infragistics.Win.UltraWinToolbars
{
	public class PopupMenuTool : ToolBase
	{
		private readonly ToolsCollection tools = new ToolsCollection();
		private readonly PopupMenuSettings settings = new PopupMenuSettings();

		public PopupMenuTool(string key) : base(key)
		{
		}

		public ToolsCollection Tools
		{
			get { return this.tools; }
		}

		public PopupMenuSettings Settings
		{
			get { return this.settings; }
		}
	}
}
