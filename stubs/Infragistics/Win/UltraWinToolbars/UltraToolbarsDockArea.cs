// Stand-in for the vendor control library (not its code): the strip along a form edge where toolbars dock (its docked toolbars are shown as a plain menu strip).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbarsDockArea : Control
	{
		private DockedPosition dockedPosition;

		public DockedPosition DockedPosition
		{
			get { return this.dockedPosition; }
			set
			{
				this.dockedPosition = value;
				switch (value)
				{
					case DockedPosition.Left: this.Dock = DockStyle.Left; break;
					case DockedPosition.Right: this.Dock = DockStyle.Right; break;
					case DockedPosition.Bottom: this.Dock = DockStyle.Bottom; break;
					default: this.Dock = DockStyle.Top; break;
				}
			}
		}

		public int InitialResizeAreaExtent { get; set; }
		public UltraToolbarsManager ToolbarsManager { get; set; }
		public bool UseAppStyling { get; set; } = true;

		/// <summary>The manager's toolbars docked at this area's edge are shown as a plain menu strip: a popup menu tool drops down its tools, any other tool raises the manager's ToolClick.</summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			if (this.ToolbarsManager == null)
				return;
			MenuStrip strip = new MenuStrip();
			strip.Dock = DockStyle.Fill;
			foreach (UltraToolbar toolbar in this.ToolbarsManager.Toolbars)
			{
				if (toolbar.DockedPosition != this.dockedPosition)
					continue;
				foreach (ToolBase instance in toolbar.NonInheritedTools)
				{
					ToolsCollection tools = this.ToolbarsManager.Tools;
					ToolBase tool = tools.Exists(instance.Key) ? tools[instance.Key] : instance;
					ToolStripMenuItem item = new ToolStripMenuItem(tool.SharedProps.Caption ?? tool.Key);
					tool.ShownItem = item;
					if (tool is PopupMenuTool)
					{
						string key = tool.Key;
						item.DropDownItems.Add(new ToolStripSeparator());
						item.DropDownOpening += (sender, e) => this.ToolbarsManager.FillMenu((ToolStripDropDownMenu)item.DropDown, key);
					}
					else
					{
						item.Click += (sender, e) => this.ToolbarsManager.ClickTool(tool);
					}
					strip.Items.Add(item);
				}
			}
			if (strip.Items.Count == 0)
				return;
			this.Controls.Add(strip);
			if (this.Dock == DockStyle.Top || this.Dock == DockStyle.Bottom)
				this.Height = strip.PreferredSize.Height;
		}
	}
}
