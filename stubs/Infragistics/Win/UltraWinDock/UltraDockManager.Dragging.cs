// Stand-in for the vendor control library (not its code): a dock manager's pane dragged by its caption: an outline shows where the pane goes (with docking indicators at the host's sides for the drag styles with indicators); let go, the pane docks there or floats where it was let go.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public partial class UltraDockManager
	{
		private DockDragFeedback dragFeedback;

		/// <summary>The dragged pane moved to the screen point (grabbed at the point of its window): the outline shows where it would go.</summary>
		internal void OnDragMove(DockableControlPane pane, Point screenPoint, Point grab)
		{
			if (this.HostControl == null)
				return;
			if (this.dragFeedback == null)
			{
				bool indicators = this.dragWindowStyle == DragWindowStyle.OutlineWithIndicators || this.dragWindowStyle == DragWindowStyle.LayeredWindowWithIndicators;
				this.dragFeedback = new DockDragFeedback(this.HostControl.FindForm(), indicators ? this.HostControl.RectangleToScreen(this.HostControl.ClientRectangle) : Rectangle.Empty);
			}
			DockAreaPane area;
			DockedLocation? side;
			this.dragFeedback.Show(this.DropTarget(pane, screenPoint, grab, out area, out side), side);
		}

		/// <summary>The dragged pane let go at the screen point: over an indicator it docks on that side of the host, over a dock area (not its own, unless floating) at the end of that area, elsewhere it floats there.</summary>
		internal void OnDragDrop(DockableControlPane pane, Point screenPoint, Point grab)
		{
			if (this.HostControl == null)
				return;
			DockAreaPane area;
			DockedLocation? side;
			Rectangle target = this.DropTarget(pane, screenPoint, grab, out area, out side);
			if (this.dragFeedback != null)
				this.dragFeedback.Dispose();
			this.dragFeedback = null;
			if (side != null)
			{
				area = new DockAreaPane(side.Value) { Size = target.Size };
				this.dockAreas.Add(area);
				this.MovePane(pane, area, 0);
			}
			else if (area != null)
			{
				if (area != pane.DockAreaPane || pane.IsFloating)
					this.MovePane(pane, area, area.Panes.Count);
			}
			else if (pane.IsFloating || this.ToggleDockState(pane))
				this.GetFloatingForm(pane).Location = target.Location;
		}

		/// <summary>Where a drop at the screen point puts the pane (on the screen): the side of the host of the indicator under it, the dock area under it, else the pane's window where it was let go.</summary>
		private Rectangle DropTarget(DockableControlPane pane, Point screenPoint, Point grab, out DockAreaPane area, out DockedLocation? side)
		{
			area = null;
			side = this.dragFeedback != null ? this.dragFeedback.IndicatorAt(screenPoint) : null;
			Size size = pane.DockableWindow.Size;
			if (side != null)
				return this.SideBand(side.Value, size);
			foreach (KeyValuePair<DockAreaPane, WindowDockingArea> entry in this.areaControls)
			{
				Rectangle bounds = entry.Value.RectangleToScreen(entry.Value.ClientRectangle);
				if (entry.Value.Visible && bounds.Contains(screenPoint))
				{
					area = entry.Key;
					return bounds;
				}
			}
			return new Rectangle(screenPoint.X - grab.X, screenPoint.Y - grab.Y, size.Width, size.Height);
		}

		/// <summary>The room a pane docked on the side takes (on the screen): a band as wide (or high) as its window, inside the controls docked to the host's edges.</summary>
		private Rectangle SideBand(DockedLocation side, Size size)
		{
			Rectangle inner = this.HostControl.ClientRectangle;
			foreach (Control control in this.HostControl.Controls.Cast<Control>().Where(c => c.Visible))
				switch (control.Dock)
				{
					case DockStyle.Left: inner = Rectangle.FromLTRB(System.Math.Max(inner.Left, control.Right), inner.Top, inner.Right, inner.Bottom); break;
					case DockStyle.Right: inner = Rectangle.FromLTRB(inner.Left, inner.Top, System.Math.Min(inner.Right, control.Left), inner.Bottom); break;
					case DockStyle.Top: inner = Rectangle.FromLTRB(inner.Left, System.Math.Max(inner.Top, control.Bottom), inner.Right, inner.Bottom); break;
					case DockStyle.Bottom: inner = Rectangle.FromLTRB(inner.Left, inner.Top, inner.Right, System.Math.Min(inner.Bottom, control.Top)); break;
				}
			int width = System.Math.Min(size.Width, inner.Width / 2), height = System.Math.Min(size.Height, inner.Height / 2);
			Rectangle band;
			switch (side)
			{
				case DockedLocation.DockedLeft: band = new Rectangle(inner.Left, inner.Top, width, inner.Height); break;
				case DockedLocation.DockedRight: band = new Rectangle(inner.Right - width, inner.Top, width, inner.Height); break;
				case DockedLocation.DockedTop: band = new Rectangle(inner.Left, inner.Top, inner.Width, height); break;
				default: band = new Rectangle(inner.Left, inner.Bottom - height, inner.Width, height); break;
			}
			return this.HostControl.RectangleToScreen(band);
		}
	}
}
