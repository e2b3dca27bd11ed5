// Stand-in for the vendor control library (not its code): a group box that can be collapsed to its header by its expansion indicator (a +/- or check box at the header's right end) or, when HeaderClickAction asks, by a header click.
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
		public GroupBoxHeaderPosition HeaderPosition { get; set; }
		public GroupBoxViewStyle ViewStyle { get; set; }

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
		public GroupBoxExpansionIndicator ExpansionIndicator { get; set; }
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

		private int heightBeforeCollapse;

		private void ResizeToExpandedState()
		{
			if (this.initializing)
				return;
			if (!this.expanded)
			{
				this.heightBeforeCollapse = this.Height;
				this.Height = this.HeaderHeight;
			}
			else
				this.Height = this.ExpandedSize.Height > 0 ? this.ExpandedSize.Height : Math.Max(this.heightBeforeCollapse, this.HeaderHeight);
			// A collapsed box's controls can be neither seen nor focused.
			if (this.Panel != null)
				this.Panel.Visible = this.expanded;
			this.Invalidate();
		}

		/// <summary>Where the expansion indicator sits: at the right end of the header; empty when ExpansionIndicator is None.</summary>
		private Rectangle IndicatorBounds
		{
			get { return this.ExpansionIndicator == GroupBoxExpansionIndicator.None ? Rectangle.Empty : new Rectangle(this.Width - 20, 0, 13, 13); }
		}

		/// <summary>Draws the expansion indicator over the header: a check box (checked while expanded) or a box with - (expanded) or +.</summary>
		protected override void OnPaint(PaintEventArgs e)
		{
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
			if (this.IndicatorBounds.Contains(e.Location) || (this.HeaderClickAction == GroupBoxHeaderClickAction.ToggleExpansion || this.HeaderClickAction == GroupBoxHeaderClickAction.Toggle) && e.Y < this.HeaderHeight)
				this.Expanded = !this.expanded;
		}
	}
}
