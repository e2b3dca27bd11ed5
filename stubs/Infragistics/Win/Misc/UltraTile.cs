// Stand-in for the vendor control library (not its code): a tile of a tile panel, hosting one control under a header
// that shows the tile's Text, a state button (normal/large) and a close button; dragging the header onto another tile swaps them.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	public class UltraTile : Panel
	{
		private Control control;

		/// <summary>The control the tile shows; it becomes the tile's child, filling it.</summary>
		public Control Control
		{
			get { return this.control; }
			set
			{
				this.control = value;
				if (value != null)
				{
					value.Dock = DockStyle.Fill;
					this.Controls.Add(value);
				}
			}
		}

		/// <summary>The tile's column and row while the panel is in normal mode.</summary>
		public Point PositionInNormalMode { get; set; }

		private TileState state;
		private Point dragStart = Point.Empty;
		internal const int HeaderSize = 20;

		/// <summary>The tile's state; the panel lays large tiles out in the main area and the others small beside them.</summary>
		public TileState State
		{
			get { return this.state; }
			set
			{
				this.state = value;
				this.Panel?.PerformLayout();
				// A tile whose bounds the layout keeps is repainted here, so its header and state button show the new state.
				this.Invalidate();
			}
		}

		private UltraTilePanel Panel
		{
			get { return this.Parent as UltraTilePanel; }
		}

		private bool Shows(Func<TileSettings, DefaultableBoolean> setting, bool byDefault)
		{
			DefaultableBoolean own = setting(this.Settings);
			if (own == DefaultableBoolean.Default && this.Panel != null)
				own = setting(this.Panel.TileSettings);
			return own == DefaultableBoolean.Default ? byDefault : own == DefaultableBoolean.True;
		}

		internal TileHeaderPosition HeaderPosition
		{
			get
			{
				TileHeaderPosition position = this.Settings.HeaderPosition;
				if (position == TileHeaderPosition.Default && this.Panel != null)
					position = this.Panel.TileSettings.HeaderPosition;
				return position == TileHeaderPosition.Default ? TileHeaderPosition.Top : position;
			}
		}

		/// <summary>Leaves room for the header on its side, so the hosted control fills the rest.</summary>
		internal void ApplyHeader()
		{
			TileHeaderPosition position = this.HeaderPosition;
			this.Padding = new Padding(position == TileHeaderPosition.Left ? HeaderSize : 1, position == TileHeaderPosition.Top ? HeaderSize : 1,
				position == TileHeaderPosition.Right ? HeaderSize : 1, position == TileHeaderPosition.Bottom ? HeaderSize : 1);
			this.Invalidate();
		}

		private Rectangle HeaderBounds
		{
			get
			{
				Rectangle r = this.ClientRectangle;
				switch (this.HeaderPosition)
				{
					case TileHeaderPosition.Bottom: return new Rectangle(r.X, r.Bottom - HeaderSize, r.Width, HeaderSize);
					case TileHeaderPosition.Left: return new Rectangle(r.X, r.Y, HeaderSize, r.Height);
					case TileHeaderPosition.Right: return new Rectangle(r.Right - HeaderSize, r.Y, HeaderSize, r.Height);
					default: return new Rectangle(r.X, r.Y, r.Width, HeaderSize);
				}
			}
		}

		/// <summary>The header's buttons, from its right end (a side header: its top): the close button (when shown), then the state button (when shown).</summary>
		private Rectangle Button(int index)
		{
			Rectangle h = this.HeaderBounds;
			int size = HeaderSize - 4;
			if (h.Width >= h.Height)
				return new Rectangle(h.Right - (index + 1) * (size + 2), h.Y + 2, size, size);
			return new Rectangle(h.X + 2, h.Y + 2 + index * (size + 2), size, size);
		}

		private Rectangle CloseButton
		{
			get { return this.Shows(t => t.ShowCloseButton, false) ? this.Button(0) : Rectangle.Empty; }
		}

		private Rectangle StateButton
		{
			get
			{
				if (!this.Shows(t => t.ShowStateChangeButton, true))
					return Rectangle.Empty;
				return this.Button(this.CloseButton.IsEmpty ? 0 : 1);
			}
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Rectangle h = this.HeaderBounds;
			bool large = this.State == TileState.Large;
			using (Brush back = new SolidBrush(large ? SystemColors.ActiveCaption : SystemColors.InactiveCaption))
				e.Graphics.FillRectangle(back, h);
			e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, this.Width - 1, this.Height - 1);
			Color fore = large ? SystemColors.ActiveCaptionText : SystemColors.InactiveCaptionText;
			using (StringFormat format = new StringFormat { LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap })
			using (Brush text = new SolidBrush(fore))
			{
				if (h.Width < h.Height)
				{
					// A side header reads from bottom to top; its buttons sit at its top.
					System.Drawing.Drawing2D.GraphicsState saved = e.Graphics.Save();
					e.Graphics.TranslateTransform(h.X, h.Bottom);
					e.Graphics.RotateTransform(-90);
					e.Graphics.DrawString(this.Text, this.Font, text, new RectangleF(3, 3, h.Height - 6 - 2 * HeaderSize, h.Width - 6), format);
					e.Graphics.Restore(saved);
				}
				else
					e.Graphics.DrawString(this.Text, this.Font, text, new RectangleF(h.X + 3, h.Y + 3, h.Width - 6 - 2 * HeaderSize, h.Height - 6), format);
				Rectangle close = this.CloseButton, change = this.StateButton;
				format.Alignment = StringAlignment.Center;
				format.FormatFlags = StringFormatFlags.NoWrap;
				if (!close.IsEmpty)
				{
					ControlPaint.DrawButton(e.Graphics, close, ButtonState.Flat);
					e.Graphics.DrawString("x", this.Font, SystemBrushes.ControlText, close, format);
				}
				if (!change.IsEmpty)
				{
					ControlPaint.DrawButton(e.Graphics, change, ButtonState.Flat);
					e.Graphics.DrawString(large ? "-" : "+", this.Font, SystemBrushes.ControlText, change, format);
				}
			}
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			this.dragStart = e.Button == MouseButtons.Left && this.HeaderBounds.Contains(e.Location) ? e.Location : Point.Empty;
		}

		/// <summary>A click on the close button hides the tile, on the state button switches it between normal and large;
		/// a header let go over another tile swaps the two tiles' places.</summary>
		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			Point start = this.dragStart;
			this.dragStart = Point.Empty;
			if (start.IsEmpty || e.Button != MouseButtons.Left)
				return;
			if (this.CloseButton.Contains(e.Location) && this.CloseButton.Contains(start))
				this.Visible = false;
			else if (this.StateButton.Contains(e.Location) && this.StateButton.Contains(start))
				this.SetState(this.State == TileState.Large ? TileState.Normal : TileState.Large, true);
			else if (this.Panel != null && !this.ClientRectangle.Contains(e.Location))
			{
				Point at = this.Panel.PointToClient(this.PointToScreen(e.Location));
				foreach (UltraTile other in this.Panel.Tiles)
					if (other != this && other.Visible && other.Bounds.Contains(at))
					{
						this.Panel.Tiles.Swap(this, other);
						break;
					}
			}
		}

		/// <summary>A double-click on the header switches the tile between normal and large.</summary>
		protected override void OnMouseDoubleClick(MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			if (this.HeaderBounds.Contains(e.Location) && !this.CloseButton.Contains(e.Location) && !this.StateButton.Contains(e.Location))
				this.SetState(this.State == TileState.Large ? TileState.Normal : TileState.Large, true);
		}

		protected override void OnTextChanged(EventArgs e)
		{
			base.OnTextChanged(e);
			this.Invalidate();
		}

		protected override void OnParentChanged(EventArgs e)
		{
			base.OnParentChanged(e);
			this.ApplyHeader();
		}

		protected override void OnVisibleChanged(EventArgs e)
		{
			base.OnVisibleChanged(e);
			this.Panel?.PerformLayout();
		}

		/// <summary>The tile's own settings; keeps what is set.</summary>
		public TileSettings Settings { get; } = new TileSettings();

		public UltraTile()
		{
			this.DoubleBuffered = true;
			this.ResizeRedraw = true;
			this.Settings.Changed = () => { this.ApplyHeader(); this.Panel?.PerformLayout(); };
			this.ApplyHeader();
		}

		/// <summary>Sets the tile's state (the stand-in does not animate); the panel lays the tiles out again.</summary>
		public void SetState(TileState state, bool animate)
		{
			this.State = state;
		}
	}
}
