// Stand-in for the vendor control library (not its code): shows an editor control's ButtonsLeft and ButtonsRight as small buttons on it.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>
	/// Each editor button becomes a plain button inside the control, the left ones at its left edge, the right ones before the
	/// space kept at its right (a combo's arrow), both inside the control's spin buttons: a push button clicks the editor button, a state button shows and toggles its check,
	/// a spin button is two arrows side by side (up: Next, down: Previous).
	/// </summary>
	internal static class EditorButtonStrip
	{
		private const int ButtonWidth = 16;

		/// <summary>The buttons shown on one control, and the widths they take at its left and right.</summary>
		private sealed class Strip
		{
			public Control Owner;
			public EditorButtonsCollection Left, Right;
			public int RightReserve, LeftTaken, RightTaken;
			/// <summary>Where the buttons start at the left and end at the right: inside the owner's spin buttons and the space kept at its right.</summary>
			public int LeftEdge, RightEdge;
			public readonly System.Collections.Generic.List<Control> Controls = new System.Collections.Generic.List<Control>();
			/// <summary>Keeps the owner's text between the buttons again (set once the owner's text is first kept).</summary>
			public System.Action Keep;
		}

		/// <summary>The controls whose buttons show already (a control's handle can be made more than once).</summary>
		private static readonly System.Runtime.CompilerServices.ConditionalWeakTable<Control, Strip> Shown = new System.Runtime.CompilerServices.ConditionalWeakTable<Control, Strip>();

		private const System.Reflection.BindingFlags Inner = System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic;

		/// <summary>Shows the buttons on the owner, and shows them anew whenever a button is added to or removed from either side (or the space kept at its right changes).</summary>
		public static void Show(Control owner, EditorButtonsCollection left, EditorButtonsCollection right, int rightReserve)
		{
			Strip strip;
			if (Shown.TryGetValue(owner, out strip))
			{
				strip.RightReserve = rightReserve;
				Lay(strip);
				return;
			}
			strip = new Strip { Owner = owner, Left = left, Right = right, RightReserve = rightReserve };
			Shown.Add(owner, strip);
			left.Changed += () => Lay(strip);
			right.Changed += () => Lay(strip);
			// A new font (touch metrics give a larger one) sizes the buttons anew.
			owner.FontChanged += (sender, e) => Lay(strip);
			Lay(strip);
		}

		/// <summary>The widths the owner's buttons take at its left and at its right (both 0 while it shows none).</summary>
		internal static void Taken(Control owner, out int left, out int right)
		{
			Strip strip;
			left = right = 0;
			if (Shown.TryGetValue(owner, out strip))
			{
				left = strip.LeftTaken;
				right = strip.RightTaken;
			}
		}

		/// <summary>Shows the owner's buttons anew (its spin buttons came or went), where it shows them.</summary>
		internal static void Relay(Control owner)
		{
			Strip strip;
			if (Shown.TryGetValue(owner, out strip))
				Lay(strip);
		}

		private static void Lay(Strip strip)
		{
			foreach (Control shown in strip.Controls)
			{
				strip.Owner.Controls.Remove(shown);
				shown.Dispose();
			}
			strip.Controls.Clear();
			// The buttons go inside the owner's spin buttons (docked at an edge, or put before the space kept at the right).
			Control spin = null;
			foreach (Control child in strip.Owner.Controls)
				if (child is SpinButtonsStrip)
					spin = child;
			strip.LeftEdge = spin != null && spin.Dock == DockStyle.Left ? spin.Width : 0;
			strip.RightEdge = spin == null || spin.Dock == DockStyle.Left ? strip.Owner.ClientSize.Width - strip.RightReserve : spin.Dock == DockStyle.Right ? strip.Owner.ClientSize.Width - spin.Width : spin.Left;
			int x = 0;
			foreach (EditorButtonBase button in strip.Left)
				x += Add(strip, button, x, false);
			strip.LeftTaken = x;
			x = 0;
			for (int i = strip.Right.Count - 1; i >= 0; i--)
				x += Add(strip, strip.Right[i], x, true);
			strip.RightTaken = x;
			if (strip.Owner is TextBoxBase)
				KeepTextBetween(strip, (TextBoxBase)strip.Owner);
			else if (strip.Owner is UpDownBase)
				KeepTextBetween((UpDownBase)strip.Owner);
			else if (strip.Owner is Label)
				// A label (the formatted text editor) draws its text, and puts its edit box, inside its padding.
				strip.Owner.Padding = new Padding(strip.LeftEdge + strip.LeftTaken, 0, strip.Owner.ClientSize.Width - strip.RightEdge + strip.RightTaken, 0);
			else
				KeepTextBetween(strip);
			strip.Owner.Invalidate();
		}

		/// <summary>
		/// A combo's text box (Mono's combo box holds one) is kept between the left buttons and the right ones, so no text hides under
		/// them; a drop-down list (no text box) draws its item in its text area, kept between them at each paint (Mono's combo lays that
		/// area out anew on many changes, raising no event after).
		/// </summary>
		private static void KeepTextBetween(Strip strip)
		{
			if (strip.Keep != null)
			{
				strip.Keep();
				return;
			}
			Control owner = strip.Owner;
			System.Reflection.FieldInfo field = owner is ComboBox ? typeof(ComboBox).GetField("textbox_ctrl", Inner) : null;
			Control text = field == null ? null : field.GetValue(owner) as Control;
			System.Reflection.FieldInfo area = owner is ComboBox ? typeof(ComboBox).GetField("text_area", Inner) : null;
			if (text == null && area != null)
			{
				strip.Keep = () => { };
				owner.Paint += (sender, e) =>
				{
					Rectangle drawn = (Rectangle)area.GetValue(owner);
					Rectangle kept = Rectangle.FromLTRB(strip.LeftEdge + strip.LeftTaken, drawn.Top, owner.ClientSize.Width - strip.RightTaken, drawn.Bottom);
					if (drawn != kept)
					{
						area.SetValue(owner, kept);
						owner.Invalidate();
					}
				};
			}
			if (text == null)
				return;
			// Where the combo itself puts its text box, as gaps from its edges.
			int leftGap = text.Left, rightGap = owner.ClientSize.Width - text.Right;
			System.EventHandler keep = (sender, e) =>
			{
				int left = System.Math.Max(leftGap, strip.LeftEdge + strip.LeftTaken);
				int right = owner.ClientSize.Width - System.Math.Max(rightGap, owner.ClientSize.Width - strip.RightEdge + strip.RightTaken);
				if (text.Left != left || text.Right != right)
					text.SetBounds(left, text.Top, System.Math.Max(0, right - left), text.Height);
			};
			text.Move += keep;
			text.Resize += keep;
			strip.Keep = () => keep(null, null);
			strip.Keep();
		}

		/// <summary>
		/// A text box (Mono's, which draws its own text) starts its text right of the left buttons, and after it scrolls to its caret
		/// it scrolls on until the caret shows between the left and right buttons.
		/// </summary>
		private static void KeepTextBetween(Strip strip, TextBoxBase box)
		{
			object document = typeof(TextBoxBase).GetField("document", Inner)?.GetValue(box);
			System.Reflection.FieldInfo margin = document?.GetType().GetField("left_margin", Inner);
			if (margin == null)
				return;
			if (strip.Keep == null)
			{
				// The text's margins take in the buttons and the spin buttons on each side.
				strip.Keep = () => SpinButtonsStrip.KeepTextBetween(box, strip.LeftEdge + strip.LeftTaken, box.ClientSize.Width - strip.RightEdge + strip.RightTaken);
				System.Reflection.EventInfo moved = document.GetType().GetEvent("CaretMoved", Inner);
				ScrollBar scroll = typeof(TextBoxBase).GetField("hscroll", Inner)?.GetValue(box) as ScrollBar;
				System.Reflection.PropertyInfo caret = document.GetType().GetProperty("Caret", Inner);
				if (moved != null && scroll != null && caret != null)
					moved.GetAddMethod(true).Invoke(document, new object[] { new System.EventHandler((sender, e) =>
					{
						if (box.Multiline || strip.LeftTaken + strip.RightTaken == 0)
							return;
						int x = ((Point)caret.GetValue(document)).X - scroll.Value;
						int over = x - (strip.RightEdge - strip.RightTaken - 2);
						int under = (int)margin.GetValue(document) - x;
						if (over > 0)
							scroll.Value = System.Math.Min(scroll.Maximum, scroll.Value + over);
						else if (under > 0 && scroll.Value > 0)
							scroll.Value = System.Math.Max(scroll.Minimum, scroll.Value - under);
					}) });
			}
			strip.Keep();
		}

		/// <summary>
		/// An up-down box (Mono's docks its spin buttons right and its text box to fill) lays its docked children out from its last
		/// one to its first: its text box first in the list is laid out last, so it fills the room that its spin buttons and its
		/// editor buttons (docked too) leave.
		/// </summary>
		private static void KeepTextBetween(UpDownBase owner)
		{
			foreach (Control child in owner.Controls)
				if (child is TextBoxBase)
				{
					owner.Controls.SetChildIndex(child, 0);
					return;
				}
		}

		/// <summary>Adds the button's controls at the offset from the owner's left (or right) edge; returns the width taken.</summary>
		private static int Add(Strip strip, EditorButtonBase button, int offset, bool fromRight)
		{
			Control owner = strip.Owner;
			// Buttons are half as wide again under touch metrics.
			int buttonWidth = Infragistics.Win.Touch.UltraTouchProvider.Scale(owner, ButtonWidth);
			SpinEditorButton spin = button as SpinEditorButton;
			if (spin != null)
			{
				Place(strip, button, Make("▲", () => spin.PerformClick(SpinButtonItem.Next)), offset + (fromRight ? buttonWidth : 0), fromRight, buttonWidth);
				Place(strip, button, Make("▼", () => spin.PerformClick(SpinButtonItem.Previous)), offset + (fromRight ? 0 : buttonWidth), fromRight, buttonWidth);
				return 2 * buttonWidth;
			}
			StateEditorButton state = button as StateEditorButton;
			EditorButton push = button as EditorButton;
			if (state == null && push == null)
				return 0;
			// A button shows its Text; a drop-down button with none the drop-down arrow, another its key.
			Button control = Make(state != null ? Check(state) : !string.IsNullOrEmpty(push.Text) ? push.Text : push is DropDownEditorButton ? "▼" : push.Key ?? string.Empty, null);
			control.Click += (sender, e) =>
			{
				push.PerformClick();
				if (state != null)
					control.Text = Check(state);
			};
			if (button is AutoRepeatEditorButton)
				Repeat(control, (AutoRepeatEditorButton)button);
			int width = push != null && push.Width > 0 ? push.Width : System.Math.Max(buttonWidth, System.Math.Min(owner.ClientSize.Width / 5, TextRenderer.MeasureText(control.Text, control.Font).Width + 2));
			Place(strip, button, control, offset, fromRight, width);
			return width;
		}

		/// <summary>While an auto-repeat button is held its click repeats: after its InitialDelay milliseconds, then every Interval.</summary>
		private static void Repeat(Button control, AutoRepeatEditorButton button)
		{
			Timer timer = new Timer();
			timer.Tick += (sender, e) =>
			{
				timer.Interval = System.Math.Max(1, button.Interval);
				button.PerformClick();
			};
			control.MouseDown += (sender, e) =>
			{
				timer.Interval = System.Math.Max(1, button.InitialDelay);
				timer.Start();
			};
			control.MouseUp += (sender, e) => timer.Stop();
			control.Disposed += (sender, e) => timer.Dispose();
		}

		private static string Check(StateEditorButton state)
		{
			return state.Checked ? "✓" : string.Empty;
		}

		private static Button Make(string text, System.Action click)
		{
			Button control = new StripButton { Text = text, TabStop = false, FlatStyle = FlatStyle.Standard, Padding = Padding.Empty, Font = new Font(FontFamily.GenericSansSerif, 6.5f) };
			if (click != null)
				control.Click += (sender, e) => click();
			return control;
		}

		/// <summary>
		/// A button that draws its text centred over its whole face, so the text shows in an editor only a line high. Part of its
		/// editor, it never takes the focus: a press leaves the keyboard in the editor (focusing the editor first where it lacks it).
		/// </summary>
		private sealed class StripButton : Button
		{
			private bool pressed;

			/// <summary>A press (which selects the control it falls on) leaves the focus where it is.</summary>
			protected override void Select(bool directed, bool forward)
			{
			}

			protected override void OnMouseDown(MouseEventArgs e)
			{
				if (this.Parent != null && !this.Parent.ContainsFocus)
					this.Parent.Focus();
				this.pressed = true;
				this.Invalidate();
				base.OnMouseDown(e);
			}

			protected override void OnMouseUp(MouseEventArgs e)
			{
				this.pressed = false;
				this.Invalidate();
				base.OnMouseUp(e);
			}

			protected override void OnPaint(PaintEventArgs e)
			{
				ControlPaint.DrawButton(e.Graphics, this.ClientRectangle, this.pressed ? ButtonState.Pushed : ButtonState.Normal);
				TextRenderer.DrawText(e.Graphics, this.Text, this.Font, this.ClientRectangle, this.ForeColor,
					TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.NoPadding | TextFormatFlags.NoClipping | TextFormatFlags.SingleLine);
			}
		}

		/// <summary>Puts the control in the owner, its full height, anchored to the edge it is counted from.</summary>
		private static void Place(Strip strip, EditorButtonBase button, Button control, int offset, bool fromRight, int width)
		{
			Control owner = strip.Owner;
			int x = fromRight ? strip.RightEdge - offset - width : strip.LeftEdge + offset;
			control.Bounds = new Rectangle(x, 0, width, owner.ClientSize.Height);
			control.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | (fromRight ? AnchorStyles.Right : AnchorStyles.Left);
			if (owner is UpDownBase)
				control.Dock = fromRight ? DockStyle.Right : DockStyle.Left;
			owner.Controls.Add(control);
			strip.Controls.Add(control);
			control.BringToFront();
			control.MouseEnter += (sender, e) => RaiseElementEvent(owner, "MouseEnterElement", button);
			control.MouseLeave += (sender, e) => RaiseElementEvent(owner, "MouseLeaveElement", button);
		}

		/// <summary>
		/// The mouse entering or leaving a button raises the owner's MouseEnterElement or MouseLeaveElement with a button element
		/// whose context is the editor button (each editor declares these events as plain event fields).
		/// </summary>
		private static void RaiseElementEvent(Control owner, string name, EditorButtonBase button)
		{
			for (System.Type type = owner.GetType(); type != null; type = type.BaseType)
			{
				System.Reflection.FieldInfo field = type.GetField(name, Inner | System.Reflection.BindingFlags.DeclaredOnly);
				if (field == null)
					continue;
				UIElementEventHandler handler = field.GetValue(owner) as UIElementEventHandler;
				if (handler != null)
					handler(owner, new UIElementEventArgs(new ButtonUIElement(null) { PrimaryContext = button }));
				return;
			}
		}
	}
}
