// Stand-in for the vendor control library (not its code): a docked area of a dock manager's host, holding dockable windows; it draws the tabs of its tab groups (a click selects a tab).
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class WindowDockingArea : Panel
	{
		/// <summary>The height of a tab group's tabs, larger where touch metrics apply.</summary>
		internal int TabStripHeight
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 22); }
		}

		private readonly List<DockTabStrip> tabStrips = new List<DockTabStrip>();

		public WindowDockingArea()
		{
			this.SetStyle(ControlStyles.ResizeRedraw, true);
		}

		public UltraDockManager Owner { get; set; }

		internal List<DockTabStrip> TabStrips
		{
			get { return this.tabStrips; }
		}

		/// <summary>The dock area the control shows.</summary>
		public DockAreaPane DockAreaPane
		{
			get { return this.Owner != null ? this.Owner.GetDockArea(this) : null; }
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			foreach (DockTabStrip strip in this.tabStrips)
			{
				e.Graphics.FillRectangle(SystemBrushes.ControlDark, strip.Bounds);
				// Caption-wide tabs that reach past the strip are cut at its end.
				System.Drawing.Drawing2D.GraphicsState state = e.Graphics.Save();
				e.Graphics.SetClip(strip.Bounds, System.Drawing.Drawing2D.CombineMode.Intersect);
				for (int i = 0; i < strip.Panes.Count; i++)
					DockPainting.DrawTab(e.Graphics, this.Font, this.Owner, strip.Panes[i], strip.GetTabBounds(i), strip.Panes[i] == strip.Selected);
				e.Graphics.Restore(state);
			}
		}

		/// <summary>A click on a tab shows its pane.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			foreach (DockTabStrip strip in this.tabStrips.ToArray())
				for (int i = 0; i < strip.Panes.Count; i++)
					if (strip.Bounds.Contains(e.Location) && strip.GetTabBounds(i).Contains(e.Location))
					{
						this.SelectTab(strip.Group, strip.Panes[i]);
						return;
					}
		}

		internal void SelectTab(DockableGroupPane group, DockablePaneBase pane)
		{
			group.SelectedTabIndex = group.Panes.IndexOf(pane);
			if (this.Owner == null)
				return;
			this.Owner.PerformLayout();
			foreach (DockableControlPane controlPane in pane.ControlPanes)
			{
				if (controlPane.DockableWindow != null && controlPane.DockableWindow.Visible)
				{
					controlPane.Activate();
					break;
				}
			}
		}

		/// <summary>A layout after touch metrics were turned on or off lays the tabs out again at their new height.</summary>
		protected override void OnLayout(LayoutEventArgs e)
		{
			base.OnLayout(e);
			if (this.Owner != null && this.tabStrips.Exists(strip => strip.Bounds.Height != this.TabStripHeight))
				this.Owner.PerformLayout();
		}

		protected override void OnResize(System.EventArgs e)
		{
			base.OnResize(e);
			if (this.Owner != null)
				this.Owner.PerformLayout();
		}
	}
}
