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

		/// <summary>
		/// On leaving, a typed date outside MinValue..MaxValue is held at the nearest limit, a date shows in full as the value (seconds
		/// left empty as 00), and text that doesn't read as the value (a date part left unfilled) shows the value again.
		/// </summary>
		protected override void OnValidating(CancelEventArgs e)
		{
			if (this.value is DateTime)
				this.Value = this.Held((DateTime)this.value, false);
			object parsed;
			if (this.value is DateTime || !this.ParseText(this.Text.Trim(), out parsed) || !object.Equals(this.value, parsed))
				this.ShowValue();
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

		/// <summary>The value; a date is held within MinValue..MaxValue (see Held).</summary>
		public object Value
		{
			get { return this.value; }
			set
			{
				if (value is DateTime)
					value = this.Held((DateTime)value, false);
				if (object.Equals(this.value, value))
					return;
				this.value = value;
				this.ShowValue();
				if (this.ValueChanged != null)
					this.ValueChanged(this, EventArgs.Empty);
			}
		}

		/// <summary>Puts the value in the box as its text: a date in the mask's date format, anything else put into the mask.</summary>
		private void ShowValue()
		{
			this.settingText = true;
			try
			{
				string dateFormat = this.value is DateTime ? DateMask.ToFormat(this.Mask) : null;
				this.Text = dateFormat != null ? ((DateTime)this.value).ToString(dateFormat) : Masked(MaskPlaces(this.Mask), this.Prompt, this.value);
			}
			finally
			{
				this.settingText = false;
			}
		}

		/// <summary>The InputMask; for EditAs Time without one, hours, minutes and seconds (and AM/PM where the culture's long time has it).</summary>
		private string Mask
		{
			get
			{
				if (!string.IsNullOrEmpty(this.InputMask) || this.EditAs != EditAsType.Time)
					return this.InputMask;
				return "hh:mm:ss" + (System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.LongTimePattern.Contains("t") ? " tt" : string.Empty);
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
		/// value's day (today while there is none); for DateTime, a date mask or a date value, a date; for Double, UInteger and Numeric, or a number
		/// value, a number of the value's type (else double, uint, decimal) from the text less the prompts; otherwise the text (less the
		/// prompts of a mask). False while the text reads as none of these.
		/// </summary>
		private bool ParseText(string text, out object parsed)
		{
			parsed = null;
			if (text.Length == 0)
				return true;
			System.Globalization.CultureInfo culture = System.Globalization.CultureInfo.CurrentCulture;
			DateTime date;
			// Seconds left empty ("07:45:" or "07:45:__") read as 0 seconds: the text less its trailing prompts and separator.
			text = text.TrimEnd(this.Prompt, ' ');
			if (text.EndsWith(culture.DateTimeFormat.TimeSeparator))
				text = text.Substring(0, text.Length - culture.DateTimeFormat.TimeSeparator.Length);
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
			if (this.EditAs == EditAsType.DateTime || this.value is DateTime || DateMask.ToFormat(NumberMask(this.Mask)) != null)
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
				parsed = MaskPlaces(this.Mask).Count > 0 ? this.Text.Replace(this.Prompt.ToString(), string.Empty) : this.Text;
				return true;
			}
			decimal number;
			if (!decimal.TryParse(text.Replace(this.Prompt.ToString(), string.Empty), System.Globalization.NumberStyles.Number, culture, out number))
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

		/// <summary>
		/// The places of the InputMask, one a character of the text: a literal as a backslash and the character; an input place as its mask
		/// character: # 9 n (a digit), A a (a letter or digit), ? (a letter), &amp; C (any character), or for a date mask the date format's
		/// M d y h H m s t. A date mask's / and : are the culture's separators; {LOC} and the like take no place. A number mask
		/// "{double:-i.f}" is read as its places (see NumberMask).
		/// </summary>
		internal static System.Collections.Generic.List<string> MaskPlaces(string inputMask)
		{
			System.Collections.Generic.List<string> places = new System.Collections.Generic.List<string>();
			inputMask = NumberMask(inputMask);
			string format = DateMask.ToFormat(inputMask);
			string mask = format ?? inputMask ?? string.Empty;
			System.Globalization.DateTimeFormatInfo culture = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat;
			for (int i = 0; i < mask.Length; i++)
			{
				char c = mask[i];
				string separator = format != null && c == '/' ? culture.DateSeparator : format != null && c == ':' ? culture.TimeSeparator : null;
				if (c == '\\' && i + 1 < mask.Length)
					places.Add("\\" + mask[++i]);
				else if (c == '{' && mask.IndexOf('}', i) > 0)
					i = mask.IndexOf('}', i);
				else if ((format != null ? "MdyhHmst" : "#9nAa?&C").IndexOf(c) >= 0)
					places.Add(c.ToString());
				else if (separator != null)
					foreach (char literal in separator)
						places.Add("\\" + literal);
				else
					places.Add("\\" + c);
			}
			return places;
		}

		/// <summary>
		/// The places of a number mask "{double:-i.f}" or "{double:-i.f:c}" as a mask of them: a '-' where it allows a sign, i digits, and
		/// the decimal point and f digits where f isn't 0 ("{double:-9.4}" is "-nnnnnnnnn.nnnn"); any other mask as it is. A ":c" after the
		/// digits takes no place.
		/// </summary>
		internal static string NumberMask(string inputMask)
		{
			System.Text.RegularExpressions.Match number = System.Text.RegularExpressions.Regex.Match(inputMask ?? string.Empty, @"^\{double:(-?)(\d+)\.(\d+)(:c)?\}$");
			if (!number.Success)
				return inputMask;
			int fraction = int.Parse(number.Groups[3].Value);
			return number.Groups[1].Value + new string('n', int.Parse(number.Groups[2].Value)) + (fraction > 0 ? "." + new string('n', fraction) : string.Empty);
		}

		/// <summary>
		/// Puts the character into the mask's next input place after the head (the text before it), the literals before that place
		/// going in first, and takes as many characters off the tail (the text after it), so the tail keeps its places; at the end of the
		/// text the literals after the place follow. False, leaving both, where the place doesn't take the character or the mask is full.
		/// A date part takes only digits that can still make a day, month, hour, minute or second; the prompt character goes in any place.
		/// </summary>
		internal static bool Fill(System.Collections.Generic.List<string> places, char prompt, ref string head, ref string tail, char c)
		{
			// In a number's places (n), the literal typed after them (as the decimal point) moves the digits typed there right, up to it.
			int point = places.IndexOf("\\" + c, head.Length);
			if (point > 0 && c != prompt && places[point - 1] == "n" && places.GetRange(head.Length, point - head.Length).TrueForAll(p => p == "n"))
			{
				int start = point - 1;
				while (start > 0 && places[start - 1] == "n")
					start--;
				string moved = head.Substring(0, start) + head.Substring(start).PadLeft(point - start, prompt) + c;
				tail = tail.Length > moved.Length - head.Length ? tail.Substring(moved.Length - head.Length) : string.Empty;
				head = moved;
				return true;
			}
			int at = head.Length;
			string literals = string.Empty;
			while (at < places.Count && places[at][0] == '\\')
				literals += places[at++][1];
			if (at >= places.Count)
				return false;
			int first = at, last = at;
			while (first > 0 && places[first - 1] == places[at])
				first--;
			while (last + 1 < places.Count && places[last + 1] == places[at])
				last++;
			string part = (head + literals).Substring(first) + c;
			int max = "Mh".Contains(places[at]) ? 12 : places[at] == "d" ? 31 : places[at] == "H" ? 23 : "ms".Contains(places[at]) ? 59 : -1;
			int number;
			bool takes = c == prompt
				|| (max >= 0 ? char.IsDigit(c) && int.TryParse(part.PadRight(last - first + 1, '0'), out number) && number <= max && (at < last || number >= ("Mdh".Contains(places[at]) ? 1 : 0))
				: "#9ny".Contains(places[at]) ? char.IsDigit(c) : places[at] == "t" ? (at == first ? "AaPp" : "Mm").IndexOf(c) >= 0
				: "Aa".Contains(places[at]) ? char.IsLetterOrDigit(c) : places[at] == "?" ? char.IsLetter(c) : true);
			if (!takes)
				return false;
			head += literals + c;
			tail = tail.Length > literals.Length + 1 ? tail.Substring(literals.Length + 1) : string.Empty;
			// Where the date part's digits after the place would make it no day, month, hour, minute or second with this one, they give way to the prompt.
			string after = tail.Substring(0, Math.Min(last - at, tail.Length));
			if (max >= 0 && c != prompt && after.Length > 0 && after.Trim("0123456789".ToCharArray()).Length == 0
				&& (!int.TryParse(part + after, out number) || number > max || number < ("Mdh".Contains(places[at]) ? 1 : 0)))
				tail = new string(prompt, after.Length) + tail.Substring(after.Length);
			for (at = head.Length; tail.Length == 0 && at < places.Count && places[at][0] == '\\'; at++)
				head += places[at][1];
			return true;
		}

		/// <summary>The prompt character (an underscore while none is set).</summary>
		private char Prompt
		{
			get { return this.PromptChar == '\0' ? '_' : this.PromptChar; }
		}

		/// <summary>
		/// The value's text put into the mask's places as if typed (a number's whole part to the right of the mask's first digit places,
		/// the prompt before it), the places left over showing the prompt.
		/// </summary>
		internal static string Masked(System.Collections.Generic.List<string> places, char prompt, object value)
		{
			string text = Convert.ToString(value);
			if (places.Count == 0)
				return text;
			int digits = 0;
			while (digits < places.Count && "#9n".Contains(places[digits]))
				digits++;
			if (value != null && !(value is string) && value is IConvertible)
				text = new string(prompt, Math.Max(0, digits - (text.IndexOf('.') < 0 ? text.Length : text.IndexOf('.')))) + text;
			string head = string.Empty, tail = string.Empty;
			foreach (char c in text)
				Fill(places, prompt, ref head, ref tail, c);
			while (head.Length < places.Count)
				if (!Fill(places, prompt, ref head, ref tail, prompt))
					break;
			return head;
		}

		/// <summary>
		/// A typed character goes into the mask (see Fill) in place of the selection; one that the mask doesn't take is refused. With no
		/// InputMask, EditAs Time takes a time (see Mask) and EditAs UInteger digits only.
		/// </summary>
		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			base.OnKeyPress(e);
			System.Collections.Generic.List<string> places = MaskPlaces(this.Mask);
			e.Handled |= places.Count == 0 && this.EditAs == EditAsType.UInteger && !char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar);
			if (e.Handled || places.Count == 0 || char.IsControl(e.KeyChar) || this.ReadOnly)
				return;
			e.Handled = true;
			int start = this.SelectionStart, end = start + this.SelectionLength;
			// Selected places before the rest of the text become prompts, so the rest keeps its places.
			string head = this.Text.Substring(0, start);
			string tail = end < this.Text.Length ? new string(this.Prompt, end - start) + this.Text.Substring(end) : string.Empty;
			if (!Fill(places, this.Prompt, ref head, ref tail, e.KeyChar))
				return;
			this.Text = head + tail;
			this.SelectionStart = head.Length;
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
