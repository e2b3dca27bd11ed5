// Stand-in for the vendor control library (not its code): the up/down spin buttons a text editor shows at its left or right edge; a press on the upper arrow steps the editor up, on the lower one down, and holding it repeats the step (faster past the acceleration threshold when the owner's interval settings enable acceleration).
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	internal sealed class SpinButtonsStrip : Control
	{
		private readonly Action<int> spin;
		private readonly Infragistics.Win.SpinButtonIntervalSettings settings;
		private readonly Timer repeat = new Timer();
		private int direction;
		private DateTime heldSince;

		/// <summary>Milliseconds held before the step repeats, between repeats, and between repeats once accelerated.</summary>
		internal const int InitialDelay = 400, RepeatInterval = 100, AcceleratedInterval = 20;

		private SpinButtonsStrip(Action<int> spin, Infragistics.Win.SpinButtonIntervalSettings settings)
		{
			this.spin = spin;
			this.settings = settings;
			this.repeat.Tick += this.Repeat;
			this.Width = 16;
			this.Cursor = Cursors.Default;
			// Part of its editor: Tab passes it by and leaves the editor, and a press leaves the keyboard in the editor (bringing it there first where it is elsewhere).
			this.TabStop = false;
			this.SetStyle(ControlStyles.Selectable, false);
		}

		/// <summary>Shows the owner's spin buttons at its left or right edge, on the right before a space kept there (a drop-down arrow); shown: false takes them away; spin gets +1 or -1; settings (may be null) say whether holding a button speeds up.</summary>
		public static void Show(Control owner, bool shown, bool onLeft, Action<int> spin, int rightReserve = 0, Infragistics.Win.SpinButtonIntervalSettings settings = null)
		{
			foreach (Control c in owner.Controls)
				if (c is SpinButtonsStrip)
				{
					owner.Controls.Remove(c);
					c.Dispose();
					break;
				}
			// The buttons are half as wide again under touch metrics.
			int width = Infragistics.Win.Touch.UltraTouchProvider.Scale(owner, 16);
			if (shown && (onLeft || rightReserve == 0))
				owner.Controls.Add(new SpinButtonsStrip(spin, settings) { Dock = onLeft ? DockStyle.Left : DockStyle.Right, Width = width });
			else if (shown)
				owner.Controls.Add(new SpinButtonsStrip(spin, settings)
				{
					Bounds = new System.Drawing.Rectangle(owner.ClientSize.Width - rightReserve - width, 0, width, owner.ClientSize.Height),
					Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Right
				});
			KeepTextBetween(owner, shown && onLeft ? width : 0, shown && !onLeft ? width : 0);
			// The owner's editor buttons go inside its spin buttons.
			EditorButtonStrip.Relay(owner);
		}

		/// <summary>Whether an owner's spin buttons show: Always, OnMouseEnter while the pointer is over the owner, Never not.</summary>
		internal static bool Wanted(Control owner, Infragistics.Win.ButtonDisplayStyle style)
		{
			return style == Infragistics.Win.ButtonDisplayStyle.Always || (style == Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
				&& owner.IsHandleCreated && owner.ClientRectangle.Contains(owner.PointToClient(Control.MousePosition)));
		}

		/// <summary>With OnMouseEnter the owner's spin buttons come as the pointer enters it and go as it leaves it (or a button on it): show is called where that changes.</summary>
		internal static void FollowPointer(Control owner, Func<Infragistics.Win.ButtonDisplayStyle> style, Action show)
		{
			EventHandler moved = (sender, e) =>
			{
				bool shown = false;
				foreach (Control child in owner.Controls)
					shown |= child is SpinButtonsStrip;
				if (style() == Infragistics.Win.ButtonDisplayStyle.OnMouseEnter && shown != Wanted(owner, style()))
					show();
			};
			owner.MouseEnter += moved;
			owner.MouseLeave += moved;
			owner.ControlAdded += (sender, e) => e.Control.MouseLeave += moved;
		}

		private const System.Reflection.BindingFlags Inner = System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic;
		private static readonly System.Runtime.CompilerServices.ConditionalWeakTable<Control, object> NaturalMargin = new System.Runtime.CompilerServices.ConditionalWeakTable<Control, object>();
		private static readonly System.Runtime.CompilerServices.ConditionalWeakTable<Control, object> NaturalRightMargin = new System.Runtime.CompilerServices.ConditionalWeakTable<Control, object>();

		/// <summary>A text box's text starts right of the buttons on its left and ends left of those on its right, spin and editor buttons (Mono's text box keeps its margins in its document).</summary>
		internal static void KeepTextBetween(Control owner, int leftWidth, int rightWidth)
		{
			TextBoxBase box = owner as TextBoxBase;
			object document = box == null ? null : typeof(TextBoxBase).GetField("document", Inner)?.GetValue(box);
			System.Reflection.FieldInfo margin = document?.GetType().GetField("left_margin", Inner);
			System.Reflection.FieldInfo rightMargin = document?.GetType().GetField("right_margin", Inner);
			System.Reflection.MethodInfo measure = typeof(TextBoxBase).GetMethod("CalculateDocument", Inner, null, Type.EmptyTypes, null);
			if (margin == null || rightMargin == null || measure == null)
				return;
			int natural = (int)NaturalMargin.GetValue(owner, o => margin.GetValue(document));
			int naturalRight = (int)NaturalRightMargin.GetValue(owner, o => rightMargin.GetValue(document));
			margin.SetValue(document, natural + leftWidth);
			rightMargin.SetValue(document, naturalRight + rightWidth);
			measure.Invoke(box, null);
			box.Invalidate();
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			int half = this.Height / 2;
			// The owner's button style, where it has one, draws the buttons in its look.
			Enum look = StyleLook.ButtonsOf(this.Parent);
			if (!StyleLook.IsDefault(look))
			{
				StyleLook.DrawButton(e.Graphics, new System.Drawing.Rectangle(0, 0, this.Width, half), look, ArrowDirection.Up);
				StyleLook.DrawButton(e.Graphics, new System.Drawing.Rectangle(0, half, this.Width, this.Height - half), look, ArrowDirection.Down);
				return;
			}
			ControlPaint.DrawScrollButton(e.Graphics, 0, 0, this.Width, half, ScrollButton.Up, ButtonState.Normal);
			ControlPaint.DrawScrollButton(e.Graphics, 0, half, this.Width, this.Height - half, ScrollButton.Down, ButtonState.Normal);
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			if (e.Button != MouseButtons.Left)
				return;
			if (!this.Parent.ContainsFocus)
				this.Parent.Focus();
			this.direction = e.Y < this.Height / 2 ? 1 : -1;
			this.heldSince = DateTime.Now;
			this.spin(this.direction);
			this.repeat.Interval = InitialDelay;
			this.repeat.Start();
		}

		/// <summary>While the button is held the step repeats; after AccelerationThreshold milliseconds held (with acceleration on) faster.</summary>
		private void Repeat(object sender, EventArgs e)
		{
			bool fast = this.settings != null && this.settings.AccelerationEnabled && (DateTime.Now - this.heldSince).TotalMilliseconds >= this.settings.AccelerationThreshold;
			this.repeat.Interval = fast ? AcceleratedInterval : RepeatInterval;
			this.spin(this.direction);
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			this.repeat.Stop();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				this.repeat.Dispose();
			base.Dispose(disposing);
		}
	}
}
