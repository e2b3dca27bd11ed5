// Stand-in for the vendor control library (not its code): a numeric editor with spin buttons (a numeric up-down).
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinMaskedEdit;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>Value, MinValue and MaxValue are the up-down's value and limits; a value change raises ValueChanged.</summary>
	public class UltraNumericEditor : NumericUpDown, ISupportInitialize, EditorButtonControlBase, IEditorButtonOwner
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public string NullText { get; set; }

		// A Nullable editor set to null (or DBNull) holds no value: it shows its NullText until a spin or a value gives it one.
		private bool noValue;

		public new object Value
		{
			get { return this.noValue ? null : this.NumericType == NumericType.Double ? (object)decimal.ToDouble(base.Value) : this.DecimalPlaces == 0 ? (object)decimal.ToInt32(base.Value) : base.Value; }
			set
			{
				bool none = this.Nullable && (value == null || value is DBNull);
				decimal number = none ? base.Value : Convert.ToDecimal(value);
				bool changed = none != this.noValue && number == base.Value;
				this.noValue = none;
				base.Value = number;
				if (changed)
				{
					this.UpdateEditText();
					this.OnValueChanged(EventArgs.Empty);
				}
			}
		}

		private decimal minValue;
		// No limit above until MaxValue is set.
		private decimal maxValue = decimal.MaxValue;
		private NumericType numericType;

		public string FormatString { get; set; }
		public System.Drawing.Color ImageTransparentColor { get; set; }

		public UltraNumericEditor()
		{
			this.OwnButtons();
			this.releaseWatch.Tick += delegate
			{
				if (Control.MouseButtons != MouseButtons.Left)
				{
					this.released = true;
					this.releaseWatch.Stop();
				}
			};
			// The limits are MinValue and MaxValue; a value outside them is kept as set.
			this.Minimum = decimal.MinValue;
			this.Maximum = decimal.MaxValue;
			this.SpinButtonDisplayStyle = ButtonDisplayStyle.Never;
			this.pointerWatch.Tick += this.ShowSpinButtons;
			this.Disposed += (sender, e) => this.pointerWatch.Dispose();
		}

		/// <summary>The lowest value the spin buttons reach; setting it leaves Value as it is. A Double editor gives it as a double.</summary>
		public object MinValue
		{
			get { return this.NumericType == NumericType.Double ? (object)decimal.ToDouble(this.minValue) : this.minValue; }
			set { this.minValue = Convert.ToDecimal(value); }
		}

		/// <summary>The highest value the spin buttons reach; setting it leaves Value as it is. A Double editor gives it as a double.</summary>
		public object MaxValue
		{
			get { return this.NumericType == NumericType.Double ? (object)decimal.ToDouble(this.maxValue) : this.maxValue; }
			set { this.maxValue = Convert.ToDecimal(value); }
		}

		/// <summary>A Double editor shows two decimals unless DecimalPlaces says otherwise.</summary>
		public NumericType NumericType
		{
			get { return this.numericType; }
			set
			{
				this.numericType = value;
				if (value == NumericType.Double && this.DecimalPlaces == 0)
					this.DecimalPlaces = 2;
			}
		}

		private DateTime heldSince;
		// Set as the mouse is let go of a spin button (the watch looks while a spin is held), so the next press starts a hold of its own.
		private bool released = true;
		private readonly Timer releaseWatch = new Timer { Interval = 15 };

		/// <summary>
		/// The steps one spin takes: 1, or AcceleratedSteps while a spin button has been held (the up-down repeats the spin) for
		/// SpinButtonIntervalSettings.AccelerationThreshold milliseconds with acceleration enabled.
		/// </summary>
		private int SpinSteps()
		{
			DateTime now = DateTime.Now;
			bool held = Control.MouseButtons == MouseButtons.Left && !this.released;
			if (!held)
				this.heldSince = now;
			this.released = Control.MouseButtons != MouseButtons.Left;
			if (!this.released)
				this.releaseWatch.Start();
			return held && this.SpinButtonIntervalSettings.AccelerationEnabled && (now - this.heldSince).TotalMilliseconds >= this.SpinButtonIntervalSettings.AccelerationThreshold ? AcceleratedSteps : 1;
		}

		private const int AcceleratedSteps = 5;

		/// <summary>Typed text becomes the value when the editor is left (Mono's up-down does not always take it then).</summary>
		protected override void OnLeave(EventArgs e)
		{
			this.ValidateEditText();
			base.OnLeave(e);
		}

		/// <summary>A press on the arrows (Mono's take no focus and give it to no one) brings the keyboard into the editor where it is elsewhere.</summary>
		private void FocusOnPress()
		{
			if (Control.MouseButtons == MouseButtons.Left && !this.ContainsFocus)
				this.Focus();
		}

		/// <summary>A spin step up from the typed number, taken first as leaving takes it: past MaxValue it wraps to MinValue where the editor wraps (Wraps), else stops at MaxValue.</summary>
		public override void UpButton()
		{
			this.FocusOnPress();
			this.ValidateEditText();
			decimal next = base.Value + this.Increment * this.SpinSteps();
			this.Value = next <= this.maxValue ? next : this.Wraps ? this.minValue : this.maxValue;
		}

		/// <summary>A spin step down from the typed number, taken first as leaving takes it: below MinValue it wraps to MaxValue where the editor wraps (Wraps), else stops at MinValue.</summary>
		public override void DownButton()
		{
			this.FocusOnPress();
			this.ValidateEditText();
			decimal next = base.Value - this.Increment * this.SpinSteps();
			this.Value = next >= this.minValue ? next : this.Wraps ? this.maxValue : this.minValue;
		}

		/// <summary>
		/// Whether a spin past one limit goes on from the other: SpinWrapBehavior (Default takes EditorWithMask.SpinWrapBehaviorDefault)
		/// Allow wraps, WrapAllowOnValueOnly while the editor holds a value, Disallow never; while neither is set, SpinWrap decides.
		/// </summary>
		private bool Wraps
		{
			get
			{
				SpinWrapBehavior behavior = this.SpinWrapBehavior == SpinWrapBehavior.Default ? EditorWithMask.SpinWrapBehaviorDefault : this.SpinWrapBehavior;
				return behavior == SpinWrapBehavior.Default ? this.SpinWrap : behavior == SpinWrapBehavior.Allow || (behavior == SpinWrapBehavior.WrapAllowOnValueOnly && !this.noValue);
			}
		}

		/// <summary>
		/// A typed number (with a MaskInput, the text less the prompts and the mask's literals around it) becomes the value; one below
		/// MinValue or above MaxValue, or text that is no number, is refused: the editor keeps its value and shows it again. A Nullable
		/// editor left empty holds no value.
		/// </summary>
		protected override void ValidateEditText()
		{
			decimal typed;
			string literals = string.Empty;
			foreach (string place in this.Places)
				if (place[0] == '\\')
					literals += place[1];
			string number = this.Text.Replace(this.Prompt.ToString(), string.Empty).Trim(literals.ToCharArray());
			this.UserEdit = false;
			if (this.Nullable && number.Length == 0)
				this.Value = null;
			else if (decimal.TryParse(number, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.CurrentCulture, out typed) && typed >= this.minValue && typed <= this.maxValue)
				this.Value = typed;
			this.UpdateEditText();
		}

		/// <summary>With a MaskInput the value shows put into the mask as UltraMaskedEdit puts it, less the prompts: "nnn%" shows 300 as "300%".</summary>
		protected override void UpdateEditText()
		{
			if (this.noValue)
			{
				this.ChangingText = true;
				this.Text = this.NullText ?? string.Empty;
				return;
			}
			base.UpdateEditText();
			if (this.Places.Count == 0)
				return;
			string sign = this.Text.StartsWith("-") ? "-" : string.Empty;
			string masked = sign + UltraMaskedEdit.Masked(this.Places, this.Prompt, this.Text.Substring(sign.Length)).Replace(this.Prompt.ToString(), string.Empty);
			if (masked == this.Text)
				return;
			this.ChangingText = true;
			this.Text = masked;
		}

		/// <summary>
		/// With a MaskInput a typed character goes into the mask in place of the selection as in UltraMaskedEdit (one that the mask doesn't
		/// take is refused); the number's sign, where the mask has a '-', is typed before it.
		/// </summary>
		protected override void OnTextBoxKeyPress(object source, KeyPressEventArgs e)
		{
			TextBox box = (TextBox)source;
			System.Collections.Generic.List<string> places = this.Places;
			if (places.Count == 0 || char.IsControl(e.KeyChar) || (e.KeyChar == '-' && box.SelectionStart == 0 && this.MaskInput.Contains("-")))
			{
				base.OnTextBoxKeyPress(source, e);
				return;
			}
			e.Handled = true;
			int signed = box.Text.StartsWith("-") ? 1 : 0;
			string text = box.Text.Substring(signed), sign = signed == 1 && (box.SelectionStart > 0 || box.SelectionLength == 0) ? "-" : string.Empty;
			int start = Math.Max(0, box.SelectionStart - signed), end = Math.Max(start, box.SelectionStart + box.SelectionLength - signed);
			// Selected places before the rest of the text become prompts, so the rest keeps its places.
			string head = text.Substring(0, start);
			string tail = end < text.Length ? new string(this.Prompt, end - start) + text.Substring(end) : string.Empty;
			if (!UltraMaskedEdit.Fill(places, this.Prompt, ref head, ref tail, e.KeyChar))
				return;
			box.Text = sign + head + tail;
			box.SelectionStart = sign.Length + head.Length;
		}

		/// <summary>The places of MaskInput as UltraMaskedEdit reads them, but for a '-', the place of the number's sign; none without a MaskInput.</summary>
		private System.Collections.Generic.List<string> Places
		{
			get { return UltraMaskedEdit.MaskPlaces((this.MaskInput ?? string.Empty).Replace("-", string.Empty)); }
		}

		/// <summary>The prompt character (an underscore while none is set).</summary>
		private char Prompt
		{
			get { return this.PromptChar == '\0' ? '_' : this.PromptChar; }
		}

		private string maskInput;

		/// <summary>The mask of the text (see UpdateEditText): setting it shows the value in it, with as many decimals as the mask has digit places after its point.</summary>
		public string MaskInput
		{
			get { return this.maskInput; }
			set
			{
				this.maskInput = value;
				System.Collections.Generic.List<string> places = this.Places;
				int point = places.IndexOf("\\."), decimals = 0;
				while (point >= 0 && point + decimals + 1 < places.Count && "#9n".Contains(places[point + decimals + 1]))
					decimals++;
				if (point >= 0)
					this.DecimalPlaces = decimals;
				this.UpdateEditText();
			}
		}
		public Infragistics.Win.UltraWinMaskedEdit.MaskMode MaskDisplayMode { get; set; }
		public char PromptChar { get; set; }
		private ButtonDisplayStyle spinButtonDisplayStyle = ButtonDisplayStyle.Never;

		/// <summary>Whether the up-down's arrows show (Always, OnMouseEnter while the pointer is over the editor, Never not): hidden, the text takes their room.</summary>
		public ButtonDisplayStyle SpinButtonDisplayStyle
		{
			get { return this.spinButtonDisplayStyle; }
			set
			{
				this.spinButtonDisplayStyle = value;
				this.ShowSpinButtons(this, EventArgs.Empty);
			}
		}

		/// <summary>
		/// Shows or hides the arrows as the style says; with OnMouseEnter as the pointer enters a part of the editor, and while they
		/// show, until it is seen outside the editor (Mono's arrows raise no MouseLeave).
		/// </summary>
		private void ShowSpinButtons(object sender, EventArgs e)
		{
			bool shown = this.spinButtonDisplayStyle == ButtonDisplayStyle.Always || (this.spinButtonDisplayStyle == ButtonDisplayStyle.OnMouseEnter
				&& this.IsHandleCreated && this.ClientRectangle.Contains(this.PointToClient(Control.MousePosition)));
			this.pointerWatch.Enabled = shown && this.spinButtonDisplayStyle == ButtonDisplayStyle.OnMouseEnter;
			// Mono's up-down docks its arrows (a control of its own kind) at a side and its text box to fill the rest.
			foreach (Control child in this.Controls)
				if (!(child is TextBoxBase) && child.GetType().DeclaringType == typeof(UpDownBase))
					child.Visible = shown;
		}

		private readonly Timer pointerWatch = new Timer { Interval = 100 };

		protected override void OnControlAdded(ControlEventArgs e)
		{
			base.OnControlAdded(e);
			e.Control.MouseEnter += this.ShowSpinButtons;
		}
		/// <summary>The edge the up-down arrows show on.</summary>
		public ButtonAlignment SpinButtonAlignment
		{
			get { return this.UpDownAlign == LeftRightAlignment.Left ? ButtonAlignment.Left : ButtonAlignment.Right; }
			set { this.UpDownAlign = value == ButtonAlignment.Left ? LeftRightAlignment.Left : LeftRightAlignment.Right; }
		}
		public bool SpinWrap { get; set; }
		public SpinWrapBehavior SpinWrapBehavior { get; set; }

		/// <summary>Whether the editor may hold no value (Value set to null).</summary>
		public bool Nullable { get; set; }
		public SpinButtonIntervalSettings SpinButtonIntervalSettings { get; } = new SpinButtonIntervalSettings();
		public bool AlwaysInEditMode { get; set; }

		/// <summary>The step of the spin buttons (the up-down's increment).</summary>
		public object SpinIncrement
		{
			get { return this.Increment; }
			set { this.Increment = Convert.ToDecimal(value); }
		}
		/// <summary>The editor's look: each style draws its own back colour and border (StyleLook).</summary>
		public EmbeddableElementDisplayStyle DisplayStyle
		{
			get { return this.displayStyle; }
			set { this.displayStyle = value; Infragistics.Win.StyleLook.Apply(this, value); }
		}
		private EmbeddableElementDisplayStyle displayStyle;

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}

		// Editor buttons: the buttons of ButtonsLeft and ButtonsRight act on the control's editor and raise the control's button events.
		public event EventHandler<EditorButtonEventArgs> EditorButtonClick;
		public event EventHandler<SpinButtonClickEventArgs> EditorSpinButtonClick;
		public event EventHandler<BeforeEditorButtonDropDownEventArgs> BeforeEditorButtonDropDown;
		public event EventHandler<EditorButtonEventArgs> AfterEditorButtonCloseUp;
		public event UIElementEventHandler MouseEnterElement;
		public event UIElementEventHandler MouseLeaveElement;
		public DefaultableBoolean UseOsThemes { get; set; }

		EmbeddableEditorBase IEditorButtonOwner.ButtonEditor
		{
			get { return this.MaskEditor; }
		}

		void IEditorButtonOwner.OnEditorButtonClick(EditorButtonEventArgs e)
		{
			if (this.EditorButtonClick != null)
				this.EditorButtonClick(this, e);
		}

		void IEditorButtonOwner.OnEditorSpinButtonClick(SpinButtonClickEventArgs e)
		{
			if (this.EditorSpinButtonClick != null)
				this.EditorSpinButtonClick(this, e);
		}

		bool IEditorButtonOwner.OnBeforeEditorButtonDropDown(BeforeEditorButtonDropDownEventArgs e)
		{
			if (this.BeforeEditorButtonDropDown != null)
				this.BeforeEditorButtonDropDown(this, e);
			return e.Cancel;
		}

		void IEditorButtonOwner.OnAfterEditorButtonCloseUp(EditorButtonEventArgs e)
		{
			if (this.AfterEditorButtonCloseUp != null)
				this.AfterEditorButtonCloseUp(this, e);
		}

		/// <summary>Closes the drop-downs of the control's dropped-down buttons.</summary>
		public void CloseEditorButtonDropDowns()
		{
			EditorButtonsCollection.CloseDropDowns(this.ButtonsLeft, this.ButtonsRight);
		}

		private void OwnButtons()
		{
			this.ButtonsLeft.Owner = this;
			this.ButtonsRight.Owner = this;
		}

		/// <summary>The editor buttons show on the control once it is made (the right ones before its up-down arrows).</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, SystemInformation.VerticalScrollBarWidth);
		}

		private EditorWithMask maskEditor;

		/// <summary>The control's editor: its value is the number.</summary>
		private EditorWithMask MaskEditor
		{
			get
			{
				if (this.maskEditor == null)
				{
					this.maskEditor = new EditorWithMask();
					this.maskEditor.Host(this, () => this.Value, v => this.Value = v);
				}
				return this.maskEditor;
			}
		}
	}
}
