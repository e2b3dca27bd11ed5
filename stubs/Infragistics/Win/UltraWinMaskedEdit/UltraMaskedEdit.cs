// Stand-in for the vendor control library (not its code): an editor of masked text (a text box).
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;

namespace Infragistics.Win.UltraWinMaskedEdit
{
	/// <summary>Value keeps what is set and shows as the text (a time as a time); a new value raises ValueChanged.</summary>
	public class UltraMaskedEdit : TextBox, ISupportInitialize, Infragistics.Win.UltraWinEditors.EditorButtonControlBase, Infragistics.Win.UltraWinEditors.IEditorButtonOwner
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
		private object value;

		public event EventHandler ValueChanged;

		public EditAsType EditAs { get; set; }
		public int NonAutoSizeHeight { get; set; }
		private SpinButtonDisplayStyle spinButtonDisplayStyle;

		/// <summary>Where the spin buttons show: on the left, on the right, or None.</summary>
		public SpinButtonDisplayStyle SpinButtonDisplayStyle
		{
			get { return this.spinButtonDisplayStyle; }
			set
			{
				this.spinButtonDisplayStyle = value;
				SpinButtonsStrip.Show(this, value != SpinButtonDisplayStyle.None, value == SpinButtonDisplayStyle.OnLeft, this.Spin);
			}
		}

		public bool SpinWrap { get; set; }

		/// <summary>
		/// One spin step (direction +1 up, -1 down) of the shown date by SpinIncrement (a day while unset), or of a number by SpinIncrement
		/// (1 while unset); past MaxValue it wraps to MinValue with SpinWrap, else stops there, and the same below MinValue.
		/// </summary>
		private void Spin(int direction)
		{
			DateTime shown;
			if (this.value is DateTime)
			{
				DateTime d = DateTime.TryParse(this.Text, out shown) ? shown : (DateTime)this.value;
				DateTimeIncrement step = this.SpinIncrement as DateTimeIncrement ?? new DateTimeIncrement(0, 0, 1, 0, 0, 0, 0);
				d = d.AddYears(direction * step.Years).AddMonths(direction * step.Months).AddDays(direction * step.Days).AddHours(direction * step.Hours)
					.AddMinutes(direction * step.Minutes).AddSeconds(direction * step.Seconds).AddMilliseconds(direction * step.Milliseconds);
				this.Value = this.Held(d, this.SpinWrap);
				return;
			}
			decimal n;
			if (!decimal.TryParse(this.Text, out n))
				return;
			n += direction * (this.SpinIncrement == null ? 1m : Convert.ToDecimal(this.SpinIncrement));
			if (this.MaxValue != null && n > Convert.ToDecimal(this.MaxValue))
				n = Convert.ToDecimal(this.SpinWrap && this.MinValue != null ? this.MinValue : this.MaxValue);
			else if (this.MinValue != null && n < Convert.ToDecimal(this.MinValue))
				n = Convert.ToDecimal(this.SpinWrap && this.MaxValue != null ? this.MaxValue : this.MinValue);
			this.Value = n;
		}

		/// <summary>The date held within MinValue..MaxValue: past MaxValue it is MaxValue (MinValue with wrap), and the same below MinValue.</summary>
		private DateTime Held(DateTime d, bool wrap)
		{
			if (this.MaxValue is DateTime && d > (DateTime)this.MaxValue)
				return wrap && this.MinValue is DateTime ? (DateTime)this.MinValue : (DateTime)this.MaxValue;
			if (this.MinValue is DateTime && d < (DateTime)this.MinValue)
				return wrap && this.MaxValue is DateTime ? (DateTime)this.MaxValue : (DateTime)this.MinValue;
			return d;
		}

		/// <summary>On leaving, a typed date outside MinValue..MaxValue is held at the nearest limit (shown as the value).</summary>
		protected override void OnValidating(CancelEventArgs e)
		{
			if (this.value is DateTime)
				this.Value = this.Held((DateTime)this.value, false);
			base.OnValidating(e);
		}

		/// <summary>The Up and Down keys spin the value.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)
			{
				this.Spin(e.KeyCode == Keys.Up ? 1 : -1);
				e.Handled = true;
			}
			base.OnKeyDown(e);
		}
		public bool Nullable { get; set; }
		public object SpinIncrement { get; set; }
		public string InputMask { get; set; }
		public object MinValue { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		public System.Drawing.Color ImageTransparentColor { get; set; }
		public char PromptChar { get; set; }
		public System.Drawing.Color SelectedTextBackColor { get; set; }
		public System.Drawing.Color SelectedTextForeColor { get; set; }
		public object MaxValue { get; set; }

		public object Value
		{
			get { return this.value; }
			set
			{
				if (object.Equals(this.value, value))
					return;
				this.value = value;
				this.settingText = true;
				try
				{
					string dateFormat = value is DateTime ? DateMask.ToFormat(this.InputMask) : null;
					this.Text = dateFormat != null ? ((DateTime)value).ToString(dateFormat) : value is DateTime && this.EditAs == EditAsType.Time ? ((DateTime)value).ToLongTimeString() : Convert.ToString(value);
				}
				finally
				{
					this.settingText = false;
				}
				if (this.ValueChanged != null)
					this.ValueChanged(this, EventArgs.Empty);
			}
		}

		/// <summary>Set while the value puts its text in the box.</summary>
		private bool settingText;

		/// <summary>Text the user types becomes the value (ValueChanged) once it reads as one: see ParseText.</summary>
		protected override void OnTextChanged(EventArgs e)
		{
			base.OnTextChanged(e);
			object parsed;
			if (this.settingText || !this.ParseText(this.Text.Trim(), out parsed) || object.Equals(this.value, parsed))
				return;
			this.value = parsed;
			if (this.ValueChanged != null)
				this.ValueChanged(this, EventArgs.Empty);
		}

		/// <summary>
		/// The value the text gives: none for an empty box; for EditAs Time a time of day ("14:30:00", or the digits "1430" or "143000") on the
		/// value's day (today while there is none); for DateTime, or a date value, a date; for Double, UInteger and Numeric, or a number
		/// value, a number of the value's type (else double, uint, decimal); otherwise the text. False while the text reads as none of these.
		/// </summary>
		private bool ParseText(string text, out object parsed)
		{
			parsed = null;
			if (text.Length == 0)
				return true;
			System.Globalization.CultureInfo culture = System.Globalization.CultureInfo.CurrentCulture;
			DateTime date;
			if (this.EditAs == EditAsType.Time)
			{
				DateTime day = this.value is DateTime ? ((DateTime)this.value).Date : DateTime.Today;
				int hours, minutes, seconds = 0;
				bool digits = (text.Length == 4 || text.Length == 6) && text.Trim("0123456789".ToCharArray()).Length == 0;
				if (digits && int.TryParse(text.Substring(0, 2), out hours) && int.TryParse(text.Substring(2, 2), out minutes) && (text.Length == 4 || int.TryParse(text.Substring(4, 2), out seconds))
					&& hours < 24 && minutes < 60 && seconds < 60)
					parsed = day.Add(new TimeSpan(hours, minutes, seconds));
				else if (!digits && DateTime.TryParse(text, culture, System.Globalization.DateTimeStyles.NoCurrentDateDefault, out date))
					parsed = day.Add(date.TimeOfDay);
				return parsed != null;
			}
			if (this.EditAs == EditAsType.DateTime || this.value is DateTime)
			{
				if (!DateTime.TryParse(text, culture, System.Globalization.DateTimeStyles.None, out date))
					return false;
				parsed = date;
				return true;
			}
			Type numberType = this.value != null && !(this.value is string) && this.value is IConvertible ? this.value.GetType()
				: this.EditAs == EditAsType.Double ? typeof(double) : this.EditAs == EditAsType.UInteger ? typeof(uint) : this.EditAs == EditAsType.Numeric ? typeof(decimal) : null;
			if (numberType == null)
			{
				parsed = this.Text;
				return true;
			}
			decimal number;
			if (!decimal.TryParse(text, System.Globalization.NumberStyles.Number, culture, out number))
				return false;
			try
			{
				parsed = Convert.ChangeType(number, numberType, culture);
			}
			catch (OverflowException)
			{
				return false;
			}
			return true;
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

		private EditorWithMask maskEditor;

		/// <summary>The control's editor: its value is the control's value.</summary>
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

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, 0);
		}

		public UltraMaskedEdit()
		{
			this.OwnButtons();
		}
	}
}
