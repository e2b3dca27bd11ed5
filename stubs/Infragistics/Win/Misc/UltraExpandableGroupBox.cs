// Stand-in for the vendor control library (not its code): a group box that can be collapsed to its header by its expansion indicator (a +/- or check box at the header's end) or, when HeaderClickAction asks, by a header click; the header is at the top, the bottom (Bottom* positions) or the right side (Right), and the box collapses toward it.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Layout;

namespace Infragistics.Win.Misc
{
	public class UltraExpandableGroupBox : GroupBox, ISupportInitialize
	{
		public event EventHandler ExpandedStateChanged;

		private readonly Insets contentPadding = new Insets();

		public Insets ContentPadding
		{
			get { return this.contentPadding; }
		}

		public Size ExpandedSize { get; set; }

		/// <summary>A size given to the expanded box is the size it expands back to.</summary>
		protected override void OnSizeChanged(EventArgs e)
		{
			base.OnSizeChanged(e);
			if (this.expanded)
				this.ExpandedSize = this.Size;
		}

		private bool expanded = true;

		/// <summary>Whether the box shows its content; a change raises ExpandedStateChanged. A change after initialization shrinks the box to its header or grows it back.</summary>
		public bool Expanded
		{
			get { return this.expanded; }
			set
			{
				if (this.expanded == value)
					return;
				this.expanded = value;
				this.ResizeToExpandedState();
				if (this.ExpandedStateChanged != null)
					this.ExpandedStateChanged(this, EventArgs.Empty);
			}
		}
		public GroupBoxHeaderClickAction HeaderClickAction { get; set; }

		private GroupBoxHeaderPosition headerPosition;

		/// <summary>Where the header is; a collapsed box collapses again toward the new place (from a header at the right, keeping its right edge).</summary>
		public GroupBoxHeaderPosition HeaderPosition
		{
			get { return this.headerPosition; }
			set
			{
				bool fromRight = this.HeaderAtRight;
				int right = this.Right;
				this.headerPosition = value;
				if (!this.expanded)
				{
					this.ResizeToExpandedState();
					if (fromRight && this.Dock == DockStyle.None)
						this.Left = right - this.Width;
				}
				this.PerformLayout();
				this.Invalidate();
			}
		}

		private bool HeaderAtBottom
		{
			get { return this.headerPosition == GroupBoxHeaderPosition.BottomInsideBorder || this.headerPosition == GroupBoxHeaderPosition.BottomOnBorder || this.headerPosition == GroupBoxHeaderPosition.BottomOutsideBorder; }
		}

		private bool HeaderAtRight
		{
			get { return this.headerPosition == GroupBoxHeaderPosition.Right; }
		}

		/// <summary>The header's strip: along the top, the bottom or the right side.</summary>
		private Rectangle HeaderBounds
		{
			get
			{
				return this.HeaderAtRight ? new Rectangle(this.Width - this.HeaderHeight, 0, this.HeaderHeight, this.Height)
					: this.HeaderAtBottom ? new Rectangle(0, this.Height - this.HeaderHeight, this.Width, this.HeaderHeight)
					: new Rectangle(0, 0, this.Width, this.HeaderHeight);
			}
		}

		/// <summary>The room for the panel: inside the border, beside the header (the base box's for a top header).</summary>
		public override Rectangle DisplayRectangle
		{
			get
			{
				if (this.HeaderAtRight)
					return new Rectangle(3, 3, Math.Max(0, this.Width - this.HeaderHeight - 6), Math.Max(0, this.Height - 6));
				if (this.HeaderAtBottom)
					return new Rectangle(3, 3, Math.Max(0, this.Width - 6), Math.Max(0, this.Height - this.HeaderHeight - 6));
				return base.DisplayRectangle;
			}
		}
		public GroupBoxViewStyle ViewStyle { get; set; }

		/// <summary>The panel fills the room beside the header, also where the designer placed it instead of docking it.</summary>
		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			UltraExpandableGroupBoxPanel panel = this.Panel;
			if (panel != null && panel.Dock == DockStyle.None && !this.initializing)
				panel.Bounds = this.DisplayRectangle;
		}

		/// <summary>Lays out the docked panel once the box exists (Mono's group box does not do it on its own after a suspended layout).</summary>
		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			this.PerformLayout();
		}

		private bool initializing;

		public void BeginInit()
		{
			this.initializing = true;
		}

		public void EndInit()
		{
			this.initializing = false;
			if (!this.expanded)
				this.ResizeToExpandedState();
		}

		public Appearance Appearance { get; set; } = new Appearance();
		public Appearance HeaderAppearance { get; set; } = new Appearance();
		public GroupBoxCaptionAlignment CaptionAlignment { get; set; }
		private GroupBoxExpansionIndicator expansionIndicator;

		public GroupBoxExpansionIndicator ExpansionIndicator
		{
			get { return this.expansionIndicator; }
			set { this.expansionIndicator = value; this.Invalidate(); }
		}
		public DefaultableBoolean UseHotTracking { get; set; }

		/// <summary>The panel that holds the box's controls (the one the designer added).</summary>
		public UltraExpandableGroupBoxPanel Panel
		{
			get
			{
				foreach (Control c in this.Controls)
					if (c is UltraExpandableGroupBoxPanel)
						return (UltraExpandableGroupBoxPanel)c;
				return null;
			}
		}

		/// <summary>Height of the collapsed box: its caption line.</summary>
		private int HeaderHeight
		{
			get { return this.Font.Height + 8; }
		}

		private Size sizeBeforeCollapse;
		private bool shrunk;

		/// <summary>Collapsed: the header's height (its width for a header at the side); expanded: the expanded size, else the size before.</summary>
		private void ResizeToExpandedState()
		{
			if (this.initializing)
				return;
			// A header at the right keeps its place: the box collapses toward it and grows back away from it.
			int right = this.Right;
			if (!this.expanded)
			{
				if (!this.shrunk)
					this.sizeBeforeCollapse = this.Size;
				this.shrunk = true;
				this.Size = this.HeaderAtRight ? new Size(this.HeaderHeight, this.sizeBeforeCollapse.Height) : new Size(this.sizeBeforeCollapse.Width, this.HeaderHeight);
			}
			else
			{
				Size before = this.shrunk ? this.sizeBeforeCollapse : this.Size;
				this.shrunk = false;
				this.Size = new Size(this.HeaderAtRight && this.ExpandedSize.Width > 0 ? this.ExpandedSize.Width : before.Width,
					this.ExpandedSize.Height > 0 ? this.ExpandedSize.Height : Math.Max(before.Height, this.HeaderHeight));
			}
			if (this.HeaderAtRight && this.Dock == DockStyle.None)
				this.Left = right - this.Width;
			// A collapsed box's controls can be neither seen nor focused.
			if (this.Panel != null)
				this.Panel.Visible = this.expanded;
			this.Invalidate();
		}

		/// <summary>Where the expansion indicator sits: at the right end of the header (the top of a side header); empty when ExpansionIndicator is None.</summary>
		private Rectangle IndicatorBounds
		{
			get
			{
				if (this.ExpansionIndicator == GroupBoxExpansionIndicator.None)
					return Rectangle.Empty;
				Rectangle header = this.HeaderBounds;
				return this.HeaderAtRight ? new Rectangle(header.X + (header.Width - 13) / 2, 4, 13, 13)
					: this.HeaderAtBottom ? new Rectangle(this.Width - 20, header.Y + (header.Height - 13) / 2, 13, 13)
					: new Rectangle(this.Width - 20, 0, 13, 13);
			}
		}

		/// <summary>Draws the box (the base box for a top header; else its border and the header with the caption, upright along a side header), then the expansion indicator: a check box (checked while expanded) or a box with - (expanded) or +.</summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			if (this.HeaderAtBottom || this.HeaderAtRight)
			{
				Rectangle header = this.HeaderBounds;
				Rectangle frame = this.HeaderAtRight ? new Rectangle(0, 0, header.X + header.Width / 2, this.Height - 1) : new Rectangle(0, 0, this.Width - 1, header.Y + header.Height / 2);
				e.Graphics.DrawRectangle(SystemPens.ControlDark, frame);
				System.Drawing.Drawing2D.GraphicsState state = e.Graphics.Save();
				Size text = TextRenderer.MeasureText(this.Text, this.Font);
				if (this.HeaderAtRight)
				{
					// The caption reads top to bottom below the indicator.
					e.Graphics.TranslateTransform(header.Right, 22);
					e.Graphics.RotateTransform(90);
					header = new Rectangle(0, 0, text.Width + 4, header.Width);
				}
				else
					header = new Rectangle(8, header.Y, text.Width + 4, header.Height);
				using (Brush back = new SolidBrush(this.BackColor))
					e.Graphics.FillRectangle(back, header);
				TextRenderer.DrawText(e.Graphics, this.Text, this.Font, header, this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
				e.Graphics.Restore(state);
			}
			else
				base.OnPaint(e);
			Rectangle r = this.IndicatorBounds;
			if (r.IsEmpty)
				return;
			if (this.ExpansionIndicator == GroupBoxExpansionIndicator.CheckBox)
			{
				ControlPaint.DrawCheckBox(e.Graphics, r, this.expanded ? ButtonState.Checked : ButtonState.Normal);
				return;
			}
			using (Brush back = new SolidBrush(this.BackColor))
				e.Graphics.FillRectangle(back, r);
			e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, r.X, r.Y, r.Width - 1, r.Height - 1);
			int mx = r.X + r.Width / 2, my = r.Y + r.Height / 2;
			e.Graphics.DrawLine(SystemPens.ControlText, r.X + 3, my, r.Right - 4, my);
			if (!this.expanded)
				e.Graphics.DrawLine(SystemPens.ControlText, mx, r.Y + 3, mx, r.Bottom - 4);
		}

		/// <summary>A click on the expansion indicator toggles the box; so does one on the header when HeaderClickAction asks for it.</summary>
		protected override void OnMouseClick(MouseEventArgs e)
		{
			base.OnMouseClick(e);
			if (this.IndicatorBounds.Contains(e.Location) || (this.HeaderClickAction == GroupBoxHeaderClickAction.ToggleExpansion || this.HeaderClickAction == GroupBoxHeaderClickAction.Toggle) && this.HeaderBounds.Contains(e.Location))
				this.Expanded = !this.expanded;
		}
	}
}
