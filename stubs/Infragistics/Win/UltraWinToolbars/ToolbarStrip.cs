// Stand-in for the vendor control library (not its code): a docked toolbar shown as a plain menu strip, its tool groups parted by separators; the manager's draw filter is called for the toolbar's and the separators' elements.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	internal sealed class ToolbarStrip : MenuStrip
	{
		private readonly UltraToolbarsManager manager;
		private readonly ToolbarUIElement element;

		internal ToolbarStrip(UltraToolbarsManager manager, UltraToolbar toolbar, bool vertical)
		{
			this.manager = manager;
			this.element = new ToolbarUIElement(new StripElement(this), toolbar);
			this.Dock = vertical ? DockStyle.Left : DockStyle.Top;
			// A toolbar wider than its area wraps its tools onto more rows.
			this.LayoutStyle = vertical ? ToolStripLayoutStyle.VerticalStackWithOverflow : ToolStripLayoutStyle.Flow;
			foreach (ToolBase instance in toolbar.NonInheritedTools)
			{
				ToolStripItem item = ToolItems.Create(manager, instance, true, manager.UseLargeImagesOnToolbar ? RibbonToolSize.Large : RibbonToolSize.Normal);
				if (item == null)
					continue;
				if (instance.InstanceProps.IsFirstInGroup && this.Items.Count > 0)
					this.Items.Add(new FilteredSeparator(this));
				this.Items.Add(item);
			}
			ToolBadges.Attach(this, manager, toolbar.NotificationBadgeSettings);
			this.paintedStyle = manager.Style;
			Application.Idle += this.OnIdle;
		}

		/// <summary>Asks the draw filter for the phase of the element; true when it drew it.</summary>
		private bool FilterDraws(DrawPhase phase, UIElement element, Graphics graphics)
		{
			IUIElementDrawFilter filter = this.manager.DrawFilter;
			if (filter == null)
				return false;
			UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = graphics, Element = element, ElementDrawingRect = element.Rect, Font = this.Font, DrawPhase = phase };
			return (filter.GetPhasesToFilter(ref drawParams) & phase) != 0 && filter.DrawElement(phase, ref drawParams);
		}

		private ToolbarStyle paintedStyle;

		/// <summary>While the application is idle the toolbar takes up a changed style of its manager.</summary>
		private void OnIdle(object sender, System.EventArgs e)
		{
			if (this.manager.Style != this.paintedStyle)
				this.Invalidate();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				Application.Idle -= this.OnIdle;
			base.Dispose(disposing);
		}

		/// <summary>A toolbar style other than Default gives the toolbar its face colour and an edge line below (StyleLook).</summary>
		protected override void OnPaintBackground(PaintEventArgs e)
		{
			base.OnPaintBackground(e);
			ToolbarStyle style = this.paintedStyle = this.manager.Style;
			if (StyleLook.IsDefault(style))
				return;
			using (Brush face = new SolidBrush(StyleLook.Face(style)))
				e.Graphics.FillRectangle(face, this.ClientRectangle);
			using (Pen edge = new Pen(StyleLook.Edge(style)))
				e.Graphics.DrawLine(edge, 0, this.Height - 1, this.Width, this.Height - 1);
		}

		/// <summary>The toolbar's element is drawn after its tools, so a filter can draw over it; a checked state button is framed (a menu-bar item draws no check).</summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			foreach (ToolStripItem item in this.Items)
				if (item.Visible && item is ToolStripMenuItem && ((ToolStripMenuItem)item).Checked)
					using (Brush shade = new SolidBrush(Color.FromArgb(64, SystemColors.Highlight)))
					{
						e.Graphics.FillRectangle(shade, item.Bounds);
						e.Graphics.DrawRectangle(SystemPens.Highlight, item.Bounds.X, item.Bounds.Y, item.Bounds.Width - 1, item.Bounds.Height - 1);
					}
			this.element.Rect = this.ClientRectangle;
			this.FilterDraws(DrawPhase.AfterDrawElement, this.element, e.Graphics);
		}

		/// <summary>The element whose control is the strip (the toolbar element's parent).</summary>
		private sealed class StripElement : UIElement
		{
			private readonly Control control;

			internal StripElement(Control control) : base(null)
			{
				this.control = control;
			}

			public override Control Control
			{
				get { return this.control; }
			}
		}

		/// <summary>A separator a draw filter may draw instead of the strip (its element's rectangle is in the strip's coordinates).</summary>
		private sealed class FilteredSeparator : ToolStripSeparator
		{
			private readonly ToolbarStrip strip;

			internal FilteredSeparator(ToolbarStrip strip)
			{
				this.strip = strip;
			}

			protected override void OnPaint(PaintEventArgs e)
			{
				ToolbarSeparatorUIElement element = new ToolbarSeparatorUIElement(this.strip.element) { Rect = this.Bounds };
				System.Drawing.Drawing2D.GraphicsState state = e.Graphics.Save();
				e.Graphics.TranslateTransform(-this.Bounds.X, -this.Bounds.Y);
				bool drawn = this.strip.FilterDraws(DrawPhase.BeforeDrawElement, element, e.Graphics);
				e.Graphics.Restore(state);
				if (!drawn)
					base.OnPaint(e);
			}
		}
	}
}
