// Stand-in for the vendor control library (not its code): data of a click on a tool.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	public class ToolClickEventArgs : ToolEventArgs
	{
		public ToolClickEventArgs(ToolBase tool) : base(tool)
		{
		}

		/// <summary>The list tool's item that was clicked (its selected item), null for other tools.</summary>
		public ListToolItem ListToolItem
		{
			get
			{
				ListTool listTool = this.Tool as ListTool;
				return listTool == null ? null : listTool.SelectedItem;
			}
		}
	}
}
