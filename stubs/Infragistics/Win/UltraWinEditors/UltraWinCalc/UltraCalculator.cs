// Stand-in for the vendor control library (not its code): a calculator (a display over plain buttons).
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
{
	/// <summary>
	/// The display (the control's Text) over a grid of buttons: digits, point, the four operations, equals and clear, then the
	/// buttons a calculator drop-down gives it (Backspace takes back the last digit). Pressing them, or typing their keys (Enter for equals, a button's
	/// KeyCodeValue for it), works the result out in the display; each press raises AfterButtonClicked.
	/// </summary>
	public class UltraCalculator : Control, ISupportInitialize
	{
		private static readonly string[] Keys = { "7", "8", "9", "/", "4", "5", "6", "*", "1", "2", "3", "-", "0", ".", "=", "+", "C" };
		private const int DisplayHeight = 24;
		private readonly Button[] buttons = new Button[Keys.Length];
		private readonly List<Button> shownButtons = new List<Button>();
		private decimal? kept;
		private string operation;
		private bool startNumber = true, pressing;

		public UltraCalculator() : this(new CalculatorButtonsCollection())
		{
		}

		/// <summary>A calculator that shows the given buttons (a calculator drop-down's).</summary>
		internal UltraCalculator(CalculatorButtonsCollection buttons)
		{
			for (int i = 0; i < Keys.Length; i++)
			{
				string key = Keys[i];
				this.buttons[i] = new KeyButton { Text = key, TabStop = false };
				this.buttons[i].Click += (sender, e) => this.Press(key);
			}
			this.Controls.AddRange(this.buttons);
			this.Text = "0";
			this.calculatorButtons = buttons;
			foreach (CalculatorButton button in buttons)
			{
				string key = button.Key;
				Button shown = new KeyButton { Text = button.Text ?? key, TabStop = false };
				shown.Click += (sender, e) => this.Press(key);
				this.shownButtons.Add(shown);
			}
			this.Controls.AddRange(this.shownButtons.ToArray());
		}

		/// <summary>The buttons shown after the calculator's own; each presses the key its Key names.</summary>
		private readonly CalculatorButtonsCollection calculatorButtons;

		/// <summary>What the display shows for a division by zero, and for a result past the number range.</summary>
		private const string DivideByZeroText = "Cannot divide by zero", OverflowText = "Overflow";

		/// <summary>Raised after a calculator button was pressed.</summary>
		public event System.EventHandler<CalculatorButtonEventArgs> AfterButtonClicked;

		protected virtual void OnAfterButtonClicked(CalculatorButtonEventArgs e)
		{
			if (this.AfterButtonClicked != null)
				this.AfterButtonClicked(this, e);
		}

		/// <summary>The number the display shows (its text as a number when it is one, else the text).</summary>
		public object DisplayValue
		{
			get
			{
				decimal number;
				return decimal.TryParse(this.Text, out number) ? (object)number : this.Text;
			}
		}

		/// <summary>Presses the button of the key: a digit or point adds to the number shown, Backspace takes its last one back, an operation or equals works out what is pending, C clears.</summary>
		private void Press(string key)
		{
			this.pressing = true;
			try
			{
				decimal shown;
				decimal.TryParse(this.Text, out shown);
				if (char.IsDigit(key[0]) || key == ".")
				{
					if (this.startNumber)
						this.Text = key == "." ? "0." : key;
					else if (key == "." ? !this.Text.Contains(".") : Holds(this.Text + key))
						this.Text += key;
					this.startNumber = false;
				}
				else if (key == "C")
				{
					this.Text = "0";
					this.kept = null;
					this.operation = null;
					this.startNumber = true;
				}
				else if (key == "Backspace")
				{
					if (!this.startNumber)
					{
						this.Text = this.Text.Length > 1 ? this.Text.Substring(0, this.Text.Length - 1) : "0";
						this.startNumber = this.Text == "0";
					}
				}
				else
				{
					try
					{
						if (this.kept.HasValue && this.operation != null && !this.startNumber)
						{
							decimal result = this.operation == "+" ? this.kept.Value + shown : this.operation == "-" ? this.kept.Value - shown
								: this.operation == "*" ? this.kept.Value * shown : this.kept.Value / shown;
							this.Text = result.ToString();
							shown = result;
						}
						this.kept = shown;
						this.operation = key == "=" ? null : key;
					}
					catch (System.ArithmeticException error)
					{
						// A division by zero or a result past the number range shows an error in the display and ends the calculation (the next key starts afresh).
						this.Text = error is System.DivideByZeroException ? DivideByZeroText : OverflowText;
						this.kept = null;
						this.operation = null;
					}
					this.startNumber = true;
				}
			}
			finally
			{
				this.pressing = false;
			}
			this.OnAfterButtonClicked(new CalculatorButtonEventArgs(new CalculatorButton(0) { Key = key, Text = key }));
		}

		/// <summary>The longest number the calculator holds: 28 digits after the point and no more digits in all than this one has.</summary>
		private const string LargestNumber = "79228162514264337593543950335";

		/// <summary>Whether the calculator holds the typed number exactly (a digit past that is not taken, so no number reads as 0).</summary>
		private static bool Holds(string typed)
		{
			int point = typed.IndexOf('.');
			string digits = typed.TrimStart('-').Replace(".", string.Empty).TrimStart('0');
			return (point < 0 || typed.Length - point - 1 <= 28)
				&& (digits.Length < LargestNumber.Length || (digits.Length == LargestNumber.Length && string.CompareOrdinal(digits, LargestNumber) <= 0));
		}

		/// <summary>A display set from outside starts a new calculation from it.</summary>
		protected override void OnTextChanged(System.EventArgs e)
		{
			base.OnTextChanged(e);
			if (!this.pressing)
			{
				this.kept = null;
				this.operation = null;
				this.startNumber = true;
			}
			this.Invalidate();
		}

		/// <summary>Enter is the calculator's "=": it comes to the calculator rather than to a dialog key of its container.</summary>
		protected override bool IsInputKey(Keys keyData)
		{
			return keyData == System.Windows.Forms.Keys.Enter || base.IsInputKey(keyData);
		}

		/// <summary>The key one of those buttons names (its KeyCodeValue or KeyCodeAlternateValue) presses it.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			foreach (CalculatorButton button in this.calculatorButtons)
				if (!e.Handled && ((int)e.KeyCode == button.KeyCodeValue || (int)e.KeyCode == button.KeyCodeAlternateValue))
				{
					this.Press(button.Key);
					e.Handled = e.SuppressKeyPress = true;
				}
		}

		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			base.OnKeyPress(e);
			string key = e.KeyChar == '\r' ? "=" : char.ToUpperInvariant(e.KeyChar).ToString();
			if (System.Array.IndexOf(Keys, key) >= 0)
			{
				this.Press(key);
				e.Handled = true;
			}
		}

		/// <summary>The display row holds C at its right; the other buttons fill the rest in four rows of four, then the drop-down's buttons in rows of up to four sharing the width.</summary>
		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			if (this.buttons[Keys.Length - 1] == null)
				return;
			int rows = 4 + (this.shownButtons.Count + 3) / 4;
			int width = this.ClientSize.Width / 4, height = System.Math.Max(1, (this.ClientSize.Height - DisplayHeight) / rows);
			for (int i = 0; i < 16; i++)
				this.buttons[i].Bounds = new Rectangle(i % 4 * width, DisplayHeight + i / 4 * height, width, height);
			this.buttons[16].Bounds = new Rectangle(3 * width, 0, width, DisplayHeight);
			for (int i = 0; i < this.shownButtons.Count; i++)
			{
				int inRow = System.Math.Min(4, this.shownButtons.Count - i / 4 * 4), rowWidth = this.ClientSize.Width / inRow;
				this.shownButtons[i].Bounds = new Rectangle(i % 4 * rowWidth, DisplayHeight + (4 + i / 4) * height, rowWidth, height);
			}
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Rectangle display = new Rectangle(2, 2, System.Math.Max(0, this.ClientSize.Width / 4 * 3 - 4), DisplayHeight - 4);
			e.Graphics.FillRectangle(SystemBrushes.Window, display);
			ControlPaint.DrawBorder3D(e.Graphics, display, Border3DStyle.Sunken);
			TextRenderer.DrawText(e.Graphics, this.Text, this.Font, Rectangle.Inflate(display, -3, 0), SystemColors.WindowText,
				TextFormatFlags.Right | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine);
		}

		/// <summary>A key of the calculator: it never takes the focus, a press leaves (or puts) the keyboard in the calculator, so Enter works out the result.</summary>
		private sealed class KeyButton : Button
		{
			public KeyButton()
			{
				this.SetStyle(ControlStyles.Selectable, false);
			}

			protected override void OnMouseDown(MouseEventArgs e)
			{
				this.Parent.Focus();
				base.OnMouseDown(e);
			}
		}

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
