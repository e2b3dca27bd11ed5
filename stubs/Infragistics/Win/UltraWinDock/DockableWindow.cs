// Stand-in for the vendor control library (not its code): the window of a docked pane, holding the pane's control below a caption (pane text, menu, pin and close buttons); the caption activates, drags (to dock or float the pane where it is let go) and, double-clicked, floats or docks the pane.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class DockableWindow : Panel
	{
		/// <summary>The caption's height, larger where touch metrics apply.</summary>
		internal int CaptionHeight
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 20); }
		}

		/// <summary>The size of a caption button, larger where touch metrics apply.</summary>
		private int ButtonSize
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 16); }
		}

		private DockableWindowUIElement rootElement;
		private PaneCaptionUIElement captionElement;
		private PaneButtonUIElement closeElement;
		private PaneButtonUIElement pinElement;
		private PaneButtonUIElement menuElement;
		private ContextMenuStrip paneMenu;
		private DockablePaneBase elementsPane;
		private UIElement hotElement;
		private Point dragStart;
		private bool mouseDownOnCaption;
		private bool dragging;
		private Point dropPoint;

		public DockableWindow()
		{
			this.Padding = new Padding(0, CaptionHeight, 0, 0);
			this.SetStyle(ControlStyles.ResizeRedraw, true);
		}

		public UltraDockManager Owner { get; set; }

		/// <summary>The control pane the window shows.</summary>
		public DockableControlPane Pane
		{
			get { return this.Owner != null ? this.Owner.GetPane(this) : null; }
		}

		/// <summary>The caption's elements, laid out for the window's width (null without a pane).</summary>
		internal UIElement UIElement
		{
			get
			{
				this.UpdateElements();
				return this.rootElement;
			}
		}

		private void UpdateElements()
		{
			DockableControlPane pane = this.Pane;
			if (pane == null)
			{
				this.rootElement = null;
				this.elementsPane = null;
				return;
			}
			if (this.rootElement == null || this.elementsPane != pane)
			{
				this.rootElement = new DockableWindowUIElement(this);
				this.captionElement = new PaneCaptionUIElement(this.rootElement, pane);
				this.closeElement = new PaneButtonUIElement(this.captionElement, pane, PaneButton.Close);
				this.pinElement = new PaneButtonUIElement(this.captionElement, pane, PaneButton.Pin);
				this.menuElement = new PaneButtonUIElement(this.captionElement, pane, PaneButton.Menu) { Enabled = true };
				this.elementsPane = pane;
			}
			UltraDockManager manager = this.Owner;
			this.rootElement.Rect = this.ClientRectangle;
			this.captionElement.Rect = new Rectangle(0, 0, this.Width, CaptionHeight);
			this.rootElement.ChildElements.Clear();
			this.rootElement.ChildElements.Add(this.captionElement);
			this.captionElement.ChildElements.Clear();
			int right = this.Width - 2;
			bool allowClose = manager.AllowsClose(pane), allowPin = manager.AllowsPin(pane) && !pane.IsFloating;
			if (manager.ShowCloseButton && (allowClose || manager.ShowDisabledButtons))
			{
				right -= ButtonSize;
				this.closeElement.Rect = new Rectangle(right, (CaptionHeight - ButtonSize) / 2, ButtonSize, ButtonSize);
				this.closeElement.Enabled = allowClose;
				this.captionElement.ChildElements.Add(this.closeElement);
				right -= 2;
			}
			if (manager.ShowPinButton && (allowPin || manager.ShowDisabledButtons))
			{
				right -= ButtonSize;
				this.pinElement.Rect = new Rectangle(right, (CaptionHeight - ButtonSize) / 2, ButtonSize, ButtonSize);
				this.pinElement.Enabled = allowPin;
				this.captionElement.ChildElements.Add(this.pinElement);
				right -= 2;
			}
			if (manager.ShowMenuButton == DefaultableBoolean.True)
			{
				right -= ButtonSize;
				this.menuElement.Rect = new Rectangle(right, (CaptionHeight - ButtonSize) / 2, ButtonSize, ButtonSize);
				this.captionElement.ChildElements.Add(this.menuElement);
			}
		}

		/// <summary>The caption element under the point (a button, the caption) or null.</summary>
		internal UIElement ElementFromPoint(Point point)
		{
			this.UpdateElements();
			if (this.captionElement == null || this.rootElement == null || !this.captionElement.Rect.Contains(point))
				return null;
			foreach (UIElement child in this.captionElement.ChildElements)
				if (child.Rect.Contains(point))
					return child;
			return this.captionElement;
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			this.UpdateElements();
			DockableControlPane pane = this.Pane;
			if (pane == null)
				return;
			UltraDockManager manager = this.Owner;
			bool active = manager.ActivePane == pane;
			Rectangle caption = this.captionElement.Rect;
			using (SolidBrush brush = new SolidBrush(DockPainting.CaptionColor(manager, active)))
				e.Graphics.FillRectangle(brush, caption);
			Color textColor = DockPainting.CaptionTextColor(manager, active);
			int textRight = caption.Right;
			foreach (UIElement child in this.captionElement.ChildElements)
			{
				PaneButtonUIElement button = (PaneButtonUIElement)child;
				textRight = Math.Min(textRight, button.Rect.Left);
				Color color = button.Enabled ? textColor : SystemColors.GrayText;
				if (button == this.hotElement && button.Enabled)
					e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, button.Rect.X, button.Rect.Y, button.Rect.Width - 1, button.Rect.Height - 1);
				using (Pen pen = new Pen(color, 1.5f))
				{
					Rectangle r = Rectangle.Inflate(button.Rect, -4, -4);
					if (button.Button == PaneButton.Menu)
					{
						// A small arrow pointing down.
						using (SolidBrush arrow = new SolidBrush(color))
							e.Graphics.FillPolygon(arrow, new[] { new Point(r.Left, r.Top + 2), new Point(r.Right + 1, r.Top + 2), new Point(r.Left + r.Width / 2, r.Bottom - 1) });
					}
					else if (button.Button == PaneButton.Close)
					{
						e.Graphics.DrawLine(pen, r.Left, r.Top, r.Right, r.Bottom);
						e.Graphics.DrawLine(pen, r.Left, r.Bottom, r.Right, r.Top);
					}
					else if (pane.Pinned)
					{
						// A pushed-in pin (upright).
						e.Graphics.DrawRectangle(pen, r.Left + 2, r.Top, r.Width - 4, r.Height / 2);
						e.Graphics.DrawLine(pen, r.Left, r.Top + r.Height / 2, r.Right, r.Top + r.Height / 2);
						e.Graphics.DrawLine(pen, r.Left + r.Width / 2, r.Top + r.Height / 2, r.Left + r.Width / 2, r.Bottom);
					}
					else
					{
						// A loose pin (lying down).
						e.Graphics.DrawRectangle(pen, r.Left + r.Width / 2, r.Top + 2, r.Width / 2, r.Height - 4);
						e.Graphics.DrawLine(pen, r.Left + r.Width / 2, r.Top, r.Left + r.Width / 2, r.Bottom);
						e.Graphics.DrawLine(pen, r.Left, r.Top + r.Height / 2, r.Left + r.Width / 2, r.Top + r.Height / 2);
					}
				}
			}
			TextRenderer.DrawText(e.Graphics, pane.ToString(), this.Font, new Rectangle(4, 0, Math.Max(0, textRight - 6), CaptionHeight), textColor,
				TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
		}

		/// <summary>A press on an enabled caption button clicks it; on the caption it activates the pane and may start a drag.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			DockableControlPane pane = this.Pane;
			if (pane == null || e.Button != MouseButtons.Left)
				return;
			UIElement element = this.ElementFromPoint(e.Location);
			PaneButtonUIElement button = element as PaneButtonUIElement;
			if (button != null)
			{
				if (button.Button == PaneButton.Menu)
					this.ShowPaneMenu(pane, new Point(button.Rect.Left, button.Rect.Bottom));
				else if (button.Enabled)
					this.Owner.PerformPaneButtonClick(pane, button.Button);
				return;
			}
			if (element != null)
			{
				pane.Activate();
				this.mouseDownOnCaption = e.Clicks == 1;
				this.dragStart = e.Location;
			}
		}

		/// <summary>The menu button's menu: Floating and Dockable (checked as the pane is, a click floats or docks it), Auto Hide (unpins it) and Hide (closes it), as far as the pane allows.</summary>
		private void ShowPaneMenu(DockableControlPane pane, Point location)
		{
			UltraDockManager manager = this.Owner;
			ContextMenuStrip menu = this.paneMenu = new ContextMenuStrip();
			ToolStripMenuItem floating = new ToolStripMenuItem("Floating", null, (s, a) => manager.ToggleDockState(pane)) { Checked = pane.IsFloating, Enabled = !pane.IsFloating };
			ToolStripMenuItem dockable = new ToolStripMenuItem("Dockable", null, (s, a) => manager.ToggleDockState(pane)) { Checked = !pane.IsFloating, Enabled = pane.IsFloating };
			ToolStripMenuItem autoHide = new ToolStripMenuItem("Auto Hide", null, (s, a) => manager.PerformPaneButtonClick(pane, PaneButton.Pin)) { Checked = !pane.Pinned, Enabled = pane.Pinned && !pane.IsFloating && manager.AllowsPin(pane) };
			ToolStripMenuItem hide = new ToolStripMenuItem("Hide", null, (s, a) => manager.PerformPaneButtonClick(pane, PaneButton.Close)) { Enabled = manager.AllowsClose(pane) };
			menu.Items.AddRange(new ToolStripItem[] { floating, dockable, autoHide, hide });
			Action drop = () =>
			{
				if (this.paneMenu == menu)
					this.paneMenu = null;
				menu.Dispose();
			};
			// Dropped once the clicked item has done its work.
			menu.Closed += (s, a) =>
			{
				if (this.IsHandleCreated)
					this.BeginInvoke(drop);
				else
					drop();
			};
			menu.Show(this, location);
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			this.dropPoint = this.PointToScreen(e.Location);
			this.SetHotElement(this.ElementFromPoint(e.Location));
			DockableControlPane pane = this.Pane;
			if (this.dragging && pane != null)
				this.Owner.OnDragMove(pane, this.dropPoint, this.dragStart);
			if (!this.mouseDownOnCaption || this.dragging || pane == null || e.Button != MouseButtons.Left)
				return;
			Size dragSize = SystemInformation.DragSize;
			if (Math.Abs(e.X - this.dragStart.X) <= dragSize.Width && Math.Abs(e.Y - this.dragStart.Y) <= dragSize.Height)
				return;
			this.mouseDownOnCaption = false;
			if (this.Owner.AllowsDragging(pane) && this.Owner.OnDragStart(pane))
			{
				this.dragging = true;
				this.Capture = true;
				this.Cursor = Cursors.SizeAll;
				this.Owner.OnDragMove(pane, this.dropPoint, this.dragStart);
			}
		}

		/// <summary>Releasing a dragged caption docks the pane where the outline showed, or floats it there (the place of the last move: under Mono a captured release outside the window reports a wrong place).</summary>
		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			this.mouseDownOnCaption = false;
			if (!this.dragging)
				return;
			this.dragging = false;
			this.Capture = false;
			this.Cursor = Cursors.Default;
			DockableControlPane pane = this.Pane;
			if (pane != null)
				this.Owner.OnDragDrop(pane, this.dropPoint, this.dragStart);
		}

		/// <summary>A double click on the caption floats or docks the pane (unless its double click action is None).</summary>
		protected override void OnMouseDoubleClick(MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			DockableControlPane pane = this.Pane;
			if (pane == null || !(this.ElementFromPoint(e.Location) is PaneCaptionUIElement))
				return;
			if (this.Owner.GetDoubleClickAction(pane) != PaneDoubleClickAction.None)
				this.Owner.ToggleDockState(pane);
		}

		protected override void OnMouseLeave(EventArgs e)
		{
			base.OnMouseLeave(e);
			this.SetHotElement(null);
		}

		/// <summary>Moving onto another caption element raises the manager's MouseLeaveElement for the old one and MouseEnterElement for the new one.</summary>
		private void SetHotElement(UIElement element)
		{
			if (element == this.hotElement)
				return;
			UIElement old = this.hotElement;
			this.hotElement = element;
			if (this.Owner == null)
				return;
			if (old != null)
				this.Owner.OnMouseLeaveElement(old);
			if (element != null)
				this.Owner.OnMouseEnterElement(element);
			this.Invalidate(new Rectangle(0, 0, this.Width, CaptionHeight));
		}

		/// <summary>The pane's control lies under the caption (a layout after touch metrics were turned on or off fits it to the caption's new height).</summary>
		protected override void OnLayout(LayoutEventArgs e)
		{
			this.Padding = new Padding(0, this.CaptionHeight, 0, 0);
			base.OnLayout(e);
		}

		/// <summary>Focus entering the window activates its pane.</summary>
		protected override void OnEnter(EventArgs e)
		{
			base.OnEnter(e);
			if (this.Owner != null)
				this.Owner.OnPaneEntered(this.Pane);
		}
	}
}
