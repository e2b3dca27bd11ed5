// Stand-in for the vendor control library (not its code): an editor for currency amounts (a plain text box).
using System.ComponentModel;
using System.Windows.Forms;
using System;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraCurrencyEditor : TextBox, ISupportInitialize, EditorButtonControlBase, IEditorButtonOwner
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		/// <summary>The editor's look: each style draws its own back colour and border (StyleLook).</summary>
		public EmbeddableElementDisplayStyle DisplayStyle
		{
			get { return this.displayStyle; }
			set { this.displayStyle = value; Infragistics.Win.StyleLook.Apply(this, value); }
		}
		private EmbeddableElementDisplayStyle displayStyle;
		public DefaultableBoolean UseOsThemes { get; set; }
		private UIElementButtonStyle buttonStyle;

		/// <summary>The look of the editor's spin buttons (StyleLook).</summary>
		public UIElementButtonStyle ButtonStyle
		{
			get { return this.buttonStyle; }
			set { this.buttonStyle = value; StyleLook.ApplyButtons(this, value); }
		}
		private ButtonDisplayStyle spinButtonDisplayStyle = ButtonDisplayStyle.Never;
		private ButtonAlignment spinButtonAlignment = ButtonAlignment.Right;

		/// <summary>Whether the spin buttons show: Always, OnMouseEnter while the pointer is over the editor, Never not.</summary>
		public ButtonDisplayStyle SpinButtonDisplayStyle
		{
			get { return this.spinButtonDisplayStyle; }
			set { this.spinButtonDisplayStyle = value; this.ShowSpinButtons(); }
		}

		/// <summary>The edge the spin buttons show on.</summary>
		public ButtonAlignment SpinButtonAlignment
		{
			get { return this.spinButtonAlignment; }
			set { this.spinButtonAlignment = value; this.ShowSpinButtons(); }
		}

		private void ShowSpinButtons()
		{
			SpinButtonsStrip.Show(this, SpinButtonsStrip.Wanted(this, this.spinButtonDisplayStyle), this.spinButtonAlignment == ButtonAlignment.Left, this.Spin);
		}

		public bool SpinWrap { get; set; }
		public decimal SpinIncrement { get; set; }

		/// <summary>
		/// One spin step (direction +1 up, -1 down) of SpinIncrement (1 while unset) from the typed amount, taken first as leaving takes
		/// it (TakeTypedAmount); past MaxValue it wraps to MinValue with SpinWrap, else stops there, and the same below MinValue (limits
		/// apply once MinValue is below MaxValue).
		/// </summary>
		private void Spin(int direction)
		{
			this.TakeTypedAmount();
			decimal next = this.value + direction * (this.SpinIncrement != 0m ? this.SpinIncrement : 1m);
			if (this.MinValue < this.MaxValue && next > this.MaxValue)
				next = this.SpinWrap ? this.MinValue : this.MaxValue;
			else if (this.MinValue < this.MaxValue && next < this.MinValue)
				next = this.SpinWrap ? this.MaxValue : this.MinValue;
			this.Value = next;
		}

		/// <summary>The Up and Down keys spin the amount.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)
			{
				this.Spin(e.KeyCode == Keys.Up ? 1 : -1);
				e.Handled = true;
			}
			base.OnKeyDown(e);
		}

		/// <summary>A typed character that no amount holds (a letter) is refused: digits, the culture's currency symbol, separators and signs go in.</summary>
		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			base.OnKeyPress(e);
			System.Globalization.NumberFormatInfo format = System.Globalization.CultureInfo.CurrentCulture.NumberFormat;
			e.Handled |= !char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar)
				&& (format.CurrencySymbol + format.CurrencyDecimalSeparator + format.CurrencyGroupSeparator + format.NegativeSign + "()").IndexOf(e.KeyChar) < 0;
		}
		public string MaskInput { get; set; }
		public string FormatString { get; set; }
		public Infragistics.Win.UltraWinMaskedEdit.MaskMode MaskDisplayMode { get; set; }
		public decimal MinValue { get; set; }
		public decimal MaxValue { get; set; }
		private Appearance appearance;

		/// <summary>The editor's appearance: a fore colour set on it is the colour of the text.</summary>
		public Appearance Appearance
		{
			get
			{
				if (this.appearance == null)
					this.Appearance = new Appearance();
				return this.appearance;
			}
			set
			{
				if (this.appearance != null)
					this.appearance.ForeColorChanged -= this.OnAppearanceForeColorChanged;
				this.appearance = value ?? new Appearance();
				this.appearance.ForeColorChanged += this.OnAppearanceForeColorChanged;
				this.OnAppearanceForeColorChanged(this.appearance, EventArgs.Empty);
			}
		}

		private void OnAppearanceForeColorChanged(object sender, EventArgs e)
		{
			if (!this.appearance.ForeColor.IsEmpty)
				this.ForeColor = this.appearance.ForeColor;
		}
		private decimal value;

		/// <summary>The amount (a change raises ValueChanged); it shows as the text in the FormatString's format.</summary>
		public decimal Value
		{
			get { return this.value; }
			set
			{
				bool changed = this.value != value;
				this.value = value;
				this.Text = value.ToString(this.FormatString);
				if (changed && this.ValueChanged != null)
					this.ValueChanged(this, System.EventArgs.Empty);
			}
		}

		/// <summary>Raised when Value changes.</summary>
		public event System.EventHandler ValueChanged;

		/// <summary>The typed amount becomes the Value when the editor is left (TakeTypedAmount).</summary>
		protected override void OnLeave(EventArgs e)
		{
			this.TakeTypedAmount();
			base.OnLeave(e);
		}

		/// <summary>
		/// An amount typed into the editor becomes its Value (when the editor is left, and before a button's handler reads it); text
		/// that is no amount (an emptied box), or an amount below MinValue or above MaxValue (limits apply once MinValue is below
		/// MaxValue, as in Spin), shows the Value again.
		/// </summary>
		private void TakeTypedAmount()
		{
			decimal typed;
			if (decimal.TryParse(this.Text, System.Globalization.NumberStyles.Currency, System.Globalization.CultureInfo.CurrentCulture, out typed)
				&& (this.MinValue >= this.MaxValue || (typed >= this.MinValue && typed <= this.MaxValue)))
				this.Value = typed;
			else
				this.Text = this.value.ToString(this.FormatString);
		}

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

		EmbeddableEditorBase IEditorButtonOwner.ButtonEditor
		{
			get { return this.MaskEditor; }
		}

		void IEditorButtonOwner.OnEditorButtonClick(EditorButtonEventArgs e)
		{
			this.TakeTypedAmount();
			if (this.EditorButtonClick != null)
				this.EditorButtonClick(this, e);
		}

		void IEditorButtonOwner.OnEditorSpinButtonClick(SpinButtonClickEventArgs e)
		{
			this.TakeTypedAmount();
			if (this.EditorSpinButtonClick != null)
				this.EditorSpinButtonClick(this, e);
		}

		bool IEditorButtonOwner.OnBeforeEditorButtonDropDown(BeforeEditorButtonDropDownEventArgs e)
		{
			this.TakeTypedAmount();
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

		private EditorWithMask maskEditor;

		/// <summary>The control's editor: its value is the amount.</summary>
		private EditorWithMask MaskEditor
		{
			get
			{
				if (this.maskEditor == null)
				{
					this.maskEditor = new EditorWithMask();
					// Text that is no amount (a calculator's error) shows in the box and leaves the amount, as typed text does.
					decimal amount;
					this.maskEditor.Host(this, () => this.Value, v =>
					{
						if (!(v is string))
							this.Value = v == null || v is System.DBNull ? 0m : System.Convert.ToDecimal(v);
						else if (decimal.TryParse((string)v, System.Globalization.NumberStyles.Currency, System.Globalization.CultureInfo.CurrentCulture, out amount))
							this.Value = amount;
						else
							this.Text = (string)v;
					});
				}
				return this.maskEditor;
			}
		}

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, 0);
		}

		public UltraCurrencyEditor()
		{
			this.OwnButtons();
			SpinButtonsStrip.FollowPointer(this, () => this.spinButtonDisplayStyle, this.ShowSpinButtons);
		}
	}
}
