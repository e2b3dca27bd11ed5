// Stand-in for the vendor control library (not its code): shows an editor control's ButtonsLeft and ButtonsRight as small buttons on it.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>
	/// Each editor button becomes a plain button inside the control, the left ones at its left edge, the right ones before the
	/// space kept at its right (a combo's arrow): a push button clicks the editor button, a state button shows and toggles its check,
	/// a spin button is two arrows side by side (up: Next, down: Previous).
	/// </summary>
	internal static class EditorButtonStrip
	{
		private const int ButtonWidth = 16;

		/// <summary>The controls whose buttons show already (a control's handle can be made more than once).</summary>
		private static readonly System.Runtime.CompilerServices.ConditionalWeakTable<Control, object> Shown = new System.Runtime.CompilerServices.ConditionalWeakTable<Control, object>();

		public static void Show(Control owner, EditorButtonsCollection left, EditorButtonsCollection right, int rightReserve)
		{
			object shownBefore;
			if (Shown.TryGetValue(owner, out shownBefore))
				return;
			Shown.Add(owner, null);
			int x = 0;
			foreach (EditorButtonBase button in left)
				x += Add(owner, button, x, false, 0);
			int leftTaken = x;
			x = 0;
			for (int i = right.Count - 1; i >= 0; i--)
				x += Add(owner, right[i], x, true, rightReserve);
			if (leftTaken > 0)
				KeepTextBetween(owner, leftTaken, rightReserve + x);
		}

		/// <summary>A combo's text box (Mono's combo box holds one) is kept between the left buttons and the right ones, so no text hides under them.</summary>
		private static void KeepTextBetween(Control owner, int left, int rightTaken)
		{
			System.Reflection.FieldInfo field = owner is ComboBox ? typeof(ComboBox).GetField("textbox_ctrl", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic) : null;
			Control text = field == null ? null : field.GetValue(owner) as Control;
			if (text == null)
				return;
			System.EventHandler keep = (sender, e) =>
			{
				int right = System.Math.Min(text.Right, owner.ClientSize.Width - rightTaken);
				if (text.Left < left || text.Right > right)
					text.SetBounds(System.Math.Max(left, text.Left), text.Top, System.Math.Max(0, right - System.Math.Max(left, text.Left)), text.Height);
			};
			text.Move += keep;
			text.Resize += keep;
			keep(null, null);
		}

		/// <summary>Adds the button's controls at the offset from the owner's left (or right) edge; returns the width taken.</summary>
		private static int Add(Control owner, EditorButtonBase button, int offset, bool fromRight, int rightReserve)
		{
			SpinEditorButton spin = button as SpinEditorButton;
			if (spin != null)
			{
				Place(owner, Make("▲", () => spin.PerformClick(SpinButtonItem.Next)), offset + (fromRight ? ButtonWidth : 0), fromRight, rightReserve);
				Place(owner, Make("▼", () => spin.PerformClick(SpinButtonItem.Previous)), offset + (fromRight ? 0 : ButtonWidth), fromRight, rightReserve);
				return 2 * ButtonWidth;
			}
			StateEditorButton state = button as StateEditorButton;
			EditorButton push = button as EditorButton;
			if (state == null && push == null)
				return 0;
			Button control = Make(state != null ? Check(state) : (push.Key ?? string.Empty), null);
			control.Click += (sender, e) =>
			{
				push.PerformClick();
				if (state != null)
					control.Text = Check(state);
			};
			int width = push != null && push.Width > 0 ? push.Width : System.Math.Max(ButtonWidth, System.Math.Min(owner.ClientSize.Width / 5, TextRenderer.MeasureText(control.Text, control.Font).Width + 2));
			Place(owner, control, offset, fromRight, rightReserve, width);
			return width;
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

		/// <summary>A button that draws its text centred over its whole face, so the text shows in an editor only a line high.</summary>
		private sealed class StripButton : Button
		{
			private bool pressed;

			protected override void OnMouseDown(MouseEventArgs e)
			{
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
		private static void Place(Control owner, Button control, int offset, bool fromRight, int rightReserve, int width = ButtonWidth)
		{
			int x = fromRight ? owner.ClientSize.Width - rightReserve - offset - width : offset;
			control.Bounds = new Rectangle(x, 0, width, owner.ClientSize.Height);
			control.Anchor = AnchorStyles.Top | (fromRight ? AnchorStyles.Right : AnchorStyles.Left);
			owner.Controls.Add(control);
			control.BringToFront();
		}
	}
}
