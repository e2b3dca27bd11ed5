// Stand-in for the vendor control library (not its code): data of a click on a tool.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	public class ToolClickEventArgs : ToolEventArgs
	{
		public ToolClickEventArgs(ToolBase tool) : base(tool)
		{
		}

		private readonly bool listToolItemGiven;
		private readonly ListToolItem listToolItem;

		/// <summary>A click on the tool (on the list tool's item, when one is given).</summary>
		public ToolClickEventArgs(ToolBase tool, ListToolItem listToolItem) : base(tool)
		{
			this.listToolItemGiven = true;
			this.listToolItem = listToolItem;
		}

		/// <summary>The list tool's item that was clicked (the one given, else its selected item), null for other tools.</summary>
		public ListToolItem ListToolItem
		{
			get
			{
				if (this.listToolItemGiven)
					return this.listToolItem;
				ListTool listTool = this.Tool as ListTool;
				return listTool == null ? null : listTool.SelectedItem;
			}
		}
	}
}
