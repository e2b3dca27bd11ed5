// Stand-in for the vendor control library (not its code): a tool that drops down a menu of tools.
namespace Infragistics.Win.UltraWinToolbars
{
	public class PopupMenuTool : PopupToolBase
	{
		private readonly ToolsCollection tools = new ToolsCollection();
		private readonly PopupMenuSettings settings = new PopupMenuSettings();

		public PopupMenuTool(string key) : base(key)
		{
			this.tools.OwnerTool = this;
		}

		/// <summary>Drops down the menu at the location (the manager's menu of this tool's tools).</summary>
		public void ShowPopup(System.Drawing.Point location, System.Drawing.Rectangle exclusionRect, DropDownPosition position, System.Windows.Forms.Control owner)
		{
			this.ToolbarsManager.ShowPopup(this.Key, location);
		}

		public DropDownArrowStyle DropDownArrowStyle { get; set; }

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
