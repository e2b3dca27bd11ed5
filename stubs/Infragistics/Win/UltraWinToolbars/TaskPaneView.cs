// Stand-in for the vendor control library (not its code): a docked task pane toolbar shown plainly: a header that drops down its task pane tools (picking one selects it) above the selected tool's control.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	internal sealed class TaskPaneView : Panel
	{
		internal TaskPaneView(UltraToolbarsManager manager, UltraTaskPaneToolbar toolbar)
		{
			this.Width = toolbar.DockedContentExtent > 0 ? toolbar.DockedContentExtent : 200;
			this.Height = toolbar.DockedContentExtent > 0 ? toolbar.DockedContentExtent : 200;
			TaskPaneTool selected = toolbar.SelectedTaskPaneTool;
			// The extent is the content's (the header comes above it). The content has that size before the tools' controls move in and keeps it
			// as the pane takes content and header in one layout: a control passes through no other height (a list taller for a moment scrolls back).
			Panel content = new Panel { Dock = DockStyle.Fill, Size = this.Size };
			MenuStrip header = new MenuStrip { Dock = DockStyle.Top };
			foreach (ToolBase instance in toolbar.Tools)
			{
				TaskPaneTool tool = ToolItems.Resolve(manager, instance) as TaskPaneTool;
				if (tool == null)
					continue;
				if (selected == null)
					selected = tool;
				// Every tool's control moves here (the selected one shows), so none is lost when the pane is shown again.
				Control control = tool.Control ?? (string.IsNullOrEmpty(tool.ControlName) ? null : manager.FindControl(tool.ControlName));
				if (control != null)
				{
					control.Parent = content;
					control.Dock = DockStyle.Fill;
					control.Visible = tool == selected;
				}
			}
			if (selected != null)
			{
				ToolStripMenuItem pick = new ToolStripMenuItem((selected.HeaderCaption ?? selected.SharedProps.Caption ?? selected.Key) + " \u25BE");
				foreach (ToolBase instance in toolbar.Tools)
				{
					TaskPaneTool tool = ToolItems.Resolve(manager, instance) as TaskPaneTool;
					if (tool == null)
						continue;
					ToolStripMenuItem item = new ToolStripMenuItem(tool.SharedProps.Caption ?? tool.HeaderCaption ?? tool.Key) { Checked = tool == selected };
					item.Click += (sender, e) => toolbar.SelectedTaskPaneTool = tool;
					pick.DropDownItems.Add(item);
				}
				header.Items.Add(pick);
			}
			this.Height += header.GetPreferredSize(this.Size).Height;
			this.Controls.AddRange(new Control[] { content, header });
		}
	}
}
