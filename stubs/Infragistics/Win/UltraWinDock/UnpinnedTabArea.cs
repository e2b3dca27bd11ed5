// Stand-in for the vendor control library (not its code): the strip along a host edge that shows the tabs of unpinned panes (a click slides the pane out, or back in).
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class UnpinnedTabArea : Control
	{
		/// <summary>The strip's thickness while it shows tabs, larger where touch metrics apply.</summary>
		internal int Thickness
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 22); }
		}

		public UnpinnedTabArea()
		{
			this.SetStyle(ControlStyles.ResizeRedraw, true);
		}

		public UltraDockManager Owner { get; set; }

		private List<DockableControlPane> Panes
		{
			get { return this.Owner != null ? this.Owner.GetUnpinnedPanes(this) : new List<DockableControlPane>(); }
		}

		private bool Vertical
		{
			get { return this.Dock == DockStyle.Left || this.Dock == DockStyle.Right; }
		}

		/// <summary>The bounds of the unpinned pane's tab (120 long, along the strip).</summary>
		internal Rectangle GetTabBounds(int index)
		{
			return this.Vertical ? new Rectangle(0, index * 120, this.Width, 118) : new Rectangle(index * 120, 0, 118, this.Height);
		}

		/// <summary>A layout after touch metrics were turned on or off gives the strip its new thickness.</summary>
		protected override void OnLayout(LayoutEventArgs e)
		{
			base.OnLayout(e);
			int extent = this.Vertical ? this.Width : this.Height;
			if (extent > 0 && extent != this.Thickness && this.Panes.Count > 0)
				this.Owner.PerformLayout();
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			List<DockableControlPane> panes = this.Panes;
			for (int i = 0; i < panes.Count; i++)
			{
				Rectangle bounds = this.GetTabBounds(i);
				if (!this.Vertical)
				{
					DockPainting.DrawTab(e.Graphics, this.Font, this.Owner, panes[i], bounds, this.Owner.FlyoutPane == panes[i]);
					continue;
				}
				// Along a side edge the tab reads top to bottom.
				System.Drawing.Drawing2D.GraphicsState state = e.Graphics.Save();
				e.Graphics.TranslateTransform(bounds.Right, bounds.Top);
				e.Graphics.RotateTransform(90);
				DockPainting.DrawTab(e.Graphics, this.Font, this.Owner, panes[i], new Rectangle(0, 0, bounds.Height, bounds.Width), this.Owner.FlyoutPane == panes[i]);
				e.Graphics.Restore(state);
			}
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			List<DockableControlPane> panes = this.Panes;
			for (int i = 0; i < panes.Count; i++)
				if (this.GetTabBounds(i).Contains(e.Location))
				{
					this.Owner.ToggleFlyout(panes[i]);
					return;
				}
		}
	}
}
