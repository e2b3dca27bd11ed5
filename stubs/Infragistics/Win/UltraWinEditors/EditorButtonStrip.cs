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

		public static void Show(Control owner, EditorButtonsCollection left, EditorButtonsCollection right, int rightReserve)
		{
			int x = 0;
			foreach (EditorButtonBase button in left)
				x += Add(owner, button, x, false, 0);
			x = 0;
			for (int i = right.Count - 1; i >= 0; i--)
				x += Add(owner, right[i], x, true, rightReserve);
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
			Place(owner, control, offset, fromRight, rightReserve);
			return ButtonWidth;
		}

		private static string Check(StateEditorButton state)
		{
			return state.Checked ? "✓" : string.Empty;
		}

		private static Button Make(string text, System.Action click)
		{
			Button control = new Button { Text = text, TabStop = false, FlatStyle = FlatStyle.Standard, Padding = Padding.Empty, Font = new Font(FontFamily.GenericSansSerif, 6.5f) };
			if (click != null)
				control.Click += (sender, e) => click();
			return control;
		}

		/// <summary>Puts the control in the owner, its full height, anchored to the edge it is counted from.</summary>
		private static void Place(Control owner, Button control, int offset, bool fromRight, int rightReserve)
		{
			int x = fromRight ? owner.ClientSize.Width - rightReserve - offset - ButtonWidth : offset;
			control.Bounds = new Rectangle(x, 0, ButtonWidth, owner.ClientSize.Height);
			control.Anchor = AnchorStyles.Top | (fromRight ? AnchorStyles.Right : AnchorStyles.Left);
			owner.Controls.Add(control);
			control.BringToFront();
		}
	}
}
