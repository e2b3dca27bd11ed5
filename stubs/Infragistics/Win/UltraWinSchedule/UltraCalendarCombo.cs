// Stand-in for the vendor control library (not its code): a date editor with a drop-down calendar (a date picker; Value is the date as an object).
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule.CalendarCombo;

namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraCalendarCombo : DateTimePicker, ISupportInitialize
	{
		public UltraCalendarCombo()
		{
			base.Format = DateTimePickerFormat.Custom;
			// Until a Format is set the date shows as a short date.
			this.CustomFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;
			Infragistics.Win.UltraWinEditors.UltraDateTimeEditor.ShowCalendarDays(this);
			MonthCalendar calendar = this.DropDownCalendar;
			if (calendar != null)
			{
				calendar.Paint += this.PaintDateButtons;
				calendar.MouseDown += this.ClickDateButton;
				// A day picked in the drop-down fills an empty control, also where it is the date the picker still holds.
				calendar.DateSelected += delegate(object sender, DateRangeEventArgs e)
				{
					if (this.isNull)
						this.Value = e.Start;
				};
			}
		}

		/// <summary>The drop-down calendar (Mono's, the picker's own).</summary>
		private MonthCalendar DropDownCalendar
		{
			get { return typeof(DateTimePicker).GetField("month_calendar", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)?.GetValue(this) as MonthCalendar; }
		}

		/// <summary>The date button area: the drop-down calendar's bottom (today) line, while DateButtonAreaVisible and there are date buttons; else empty.</summary>
		private System.Drawing.Rectangle DateButtonArea(MonthCalendar calendar)
		{
			int bottom = calendar.ClientSize.Height, x = calendar.ClientSize.Width / 2;
			while (bottom > 0 && calendar.HitTest(x, bottom - 1).HitArea != MonthCalendar.HitArea.TodayLink)
				bottom--;
			int top = bottom;
			while (top > 0 && calendar.HitTest(x, top - 1).HitArea == MonthCalendar.HitArea.TodayLink)
				top--;
			return this.DateButtonAreaVisible && this.DateButtons.Count > 0 ? new System.Drawing.Rectangle(0, top, calendar.ClientSize.Width, bottom - top) : System.Drawing.Rectangle.Empty;
		}

		/// <summary>The bounds of the date button (equal shares of the area).</summary>
		private System.Drawing.Rectangle DateButtonBounds(System.Drawing.Rectangle area, int index)
		{
			int width = area.Width / this.DateButtons.Count;
			return new System.Drawing.Rectangle(area.X + index * width, area.Y, width, area.Height);
		}

		/// <summary>Draws the date buttons over the drop-down calendar's today line, each with its caption ("Today" for a Today button without one).</summary>
		private void PaintDateButtons(object sender, PaintEventArgs e)
		{
			System.Drawing.Rectangle area = this.DateButtonArea((MonthCalendar)sender);
			for (int i = 0; !area.IsEmpty && i < this.DateButtons.Count; i++)
			{
				DateButton button = this.DateButtons[i];
				System.Drawing.Rectangle bounds = this.DateButtonBounds(area, i);
				ControlPaint.DrawButton(e.Graphics, bounds, ButtonState.Normal);
				TextRenderer.DrawText(e.Graphics, string.IsNullOrEmpty(button.Caption) && button.Type == DateButtonType.Today ? "Today" : button.Caption, ((Control)sender).Font, bounds, System.Drawing.SystemColors.ControlText,
					TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis);
			}
		}

		/// <summary>A click on a date button picks its date (today for a Today button), activates or selects that day of the CalendarInfo as its Action says, and closes the drop-down.</summary>
		private void ClickDateButton(object sender, MouseEventArgs e)
		{
			System.Drawing.Rectangle area = this.DateButtonArea((MonthCalendar)sender);
			if (e.Button != MouseButtons.Left || !area.Contains(e.Location))
				return;
			DateButton button = this.DateButtons[Math.Min(this.DateButtons.Count - 1, (e.X - area.X) * this.DateButtons.Count / Math.Max(1, area.Width))];
			DateTime date = button.Type == DateButtonType.Today ? DateTime.Today : button.Date.Date;
			if (this.CalendarInfo != null && button.Action != DateButtonAction.None)
				this.CalendarInfo.ActivateDay(date);
			if (this.CalendarInfo != null && button.Action == DateButtonAction.SelectDay)
				this.CalendarInfo.GetDay(date, true).Selected = true;
			this.Value = date;
			typeof(DateTimePicker).GetMethod("HideMonthCalendar", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)?.Invoke(this, null);
		}

		public DateButtonsCollection DateButtons { get; } = new DateButtonsCollection();
		public int NonAutoSizeHeight { get; set; }
		/// <summary>Whether the date may be empty: a null Value, or Delete or Backspace pressed in the control, empties it.</summary>
		public bool AllowNull { get; set; } = true;
		public UltraCalendarInfo CalendarInfo { get; set; }
		private bool spinButtonsVisible;

		/// <summary>Whether spin buttons show before the drop-down arrow; each press moves the date by SpinButtonIncrementValue SpinButtonIncrement units.</summary>
		public bool SpinButtonsVisible
		{
			get { return this.spinButtonsVisible; }
			set
			{
				this.spinButtonsVisible = value;
				Infragistics.Win.UltraWinEditors.SpinButtonsStrip.Show(this, value, false, this.Spin, SystemInformation.VerticalScrollBarWidth + 2, this.SpinButtonIntervalSettings);
			}
		}

		/// <summary>
		/// One spin step (direction +1 or -1) of the date by SpinButtonIncrementValue (1 while unset) units; past the last date (the
		/// CalendarInfo's, else the picker's) it goes on from the first with SpinWrap, else stops there, and the same before the first.
		/// </summary>
		private void Spin(int direction)
		{
			if (this.isNull)
				return;
			int n = direction * Math.Max(1, this.SpinButtonIncrementValue);
			DateTime date = base.Value;
			date = this.SpinButtonIncrement == SpinIncrementUnit.Weeks ? date.AddDays(7 * n) : this.SpinButtonIncrement == SpinIncrementUnit.Months ? date.AddMonths(n)
				: this.SpinButtonIncrement == SpinIncrementUnit.Years ? date.AddYears(n) : date.AddDays(n);
			DateTime first = this.CalendarInfo != null ? this.CalendarInfo.MinDate : this.MinDate;
			DateTime last = this.CalendarInfo != null ? this.CalendarInfo.MaxDate : this.MaxDate;
			if (date > last)
				date = this.SpinWrap ? first : last;
			else if (date < first)
				date = this.SpinWrap ? last : first;
			this.Value = date;
		}
		public SpinButtonIntervalSettings SpinButtonIntervalSettings { get; } = new SpinButtonIntervalSettings();
		public SpinIncrementUnit SpinButtonIncrement { get; set; }
		public int SpinButtonIncrementValue { get; set; }
		/// <summary>Whether spinning past the last date goes on from the first (and back).</summary>
		public bool SpinWrap { get; set; }

		/// <summary>The format of the date shown (a custom date format string).</summary>
		public new string Format
		{
			get { return this.CustomFormat; }
			set { this.CustomFormat = value; }
		}

		private bool isNull, settingValue;

		/// <summary>The date (null while the control is empty); a change raises ValueChanged.</summary>
		public new object Value
		{
			get { return this.isNull ? null : (object)base.Value; }
			set
			{
				if ((value == null || value is DBNull) && this.AllowNull)
				{
					if (!this.isNull)
					{
						this.isNull = true;
						this.settingValue = true;
						this.OnValueChanged(EventArgs.Empty);
						this.settingValue = false;
					}
					return;
				}
				bool wasNull = this.isNull;
				this.isNull = false;
				// The picker holds only the dates between its MinDate and MaxDate; a date outside them is held at the nearer one.
				DateTime date = Convert.ToDateTime(value);
				DateTime previous = base.Value;
				base.Value = date < this.MinDate ? this.MinDate : date > this.MaxDate ? this.MaxDate : date;
				if (wasNull && previous == base.Value)
					this.OnValueChanged(EventArgs.Empty);
			}
		}

		/// <summary>
		/// A date the user picks or types fills an empty control again and, outside the CalendarInfo's MinDate..MaxDate, is held at
		/// the nearer one (raising ValueChanged once, with the held date), as the spin holds it; every change redraws it.
		/// </summary>
		protected override void OnValueChanged(EventArgs eventargs)
		{
			if (!this.settingValue)
			{
				this.isNull = false;
				if (this.CalendarInfo != null && (base.Value < this.CalendarInfo.MinDate || base.Value > this.CalendarInfo.MaxDate))
				{
					base.Value = base.Value < this.CalendarInfo.MinDate ? this.CalendarInfo.MinDate : this.CalendarInfo.MaxDate;
					return;
				}
			}
			this.Invalidate();
			base.OnValueChanged(eventargs);
		}

		/// <summary>Delete or Backspace empties the control where it allows no date.</summary>
		protected override void OnKeyDown(System.Windows.Forms.KeyEventArgs e)
		{
			if ((e.KeyCode == System.Windows.Forms.Keys.Delete || e.KeyCode == System.Windows.Forms.Keys.Back) && this.AllowNull && !this.ReadOnly)
			{
				this.Value = null;
				e.Handled = true;
				return;
			}
			base.OnKeyDown(e);
		}

		/// <summary>An empty control shows its NullDateLabel (nothing by default) where the date shows. Mono's picker fills its face in the
		/// window colour whatever its BackColor: a back colour of its own (a validator's error look) is filled here, the date over it.</summary>
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
			base.OnPaint(e);
			bool ownBack = this.BackColor != System.Drawing.SystemColors.Window;
			if (!this.isNull && !ownBack)
				return;
			System.Drawing.Rectangle text = new System.Drawing.Rectangle(2, 2, Math.Max(0, this.ClientSize.Width - System.Windows.Forms.SystemInformation.VerticalScrollBarWidth - 6), Math.Max(0, this.ClientSize.Height - 4));
			using (System.Drawing.SolidBrush back = new System.Drawing.SolidBrush(ownBack ? this.BackColor : System.Drawing.SystemColors.Window))
				e.Graphics.FillRectangle(back, text);
			System.Windows.Forms.TextRenderer.DrawText(e.Graphics, this.isNull ? this.NullDateLabel ?? string.Empty : this.Text, this.Font, text, ownBack ? this.ForeColor : System.Drawing.SystemColors.WindowText,
				System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.SingleLine);
		}

		private string nullDateLabel;

		/// <summary>What the control shows while empty; a change redraws it.</summary>
		public string NullDateLabel
		{
			get { return this.nullDateLabel; }
			set
			{
				this.nullDateLabel = value;
				this.Invalidate();
			}
		}
		public Appearance Appearance { get; set; } = new Appearance();
		public UltraCalendarLook CalendarLook { get; set; }
		public new bool ReadOnly { get; set; }
		public bool WeekNumbersVisible { get; set; }
		public DefaultableBoolean YearScrollButtonsVisible { get; set; }
		public bool UseAlternateMonthAppearances { get; set; }
		public bool TrailingDaysVisible { get; set; } = true;
		public bool PlaceHoldersVisible { get; set; }
		public bool OverrideFontSettings { get; set; } = true;
		public bool MonthHeadersVisible { get; set; } = true;
		public bool DropDownAlignRight { get; set; }
		public bool DateButtonAreaVisible { get; set; } = true;
		public bool AutoSelect { get; set; } = true;
		public bool AutoCloseUp { get; set; } = true;
		public bool AllowWeekSelection { get; set; }
		public bool AllowMonthSelection { get; set; }
		public bool AllowMonthPopup { get; set; } = true;
		public TipStyleDay TipStyle { get; set; } = TipStyleDay.Default;
		public System.Drawing.Size TextPadding { get; set; }
		public System.Drawing.Size MonthPadding { get; set; }
		public System.Drawing.Size MonthHeaderPadding { get; set; }
		public System.Drawing.Size MonthDimensions { get; set; } = new System.Drawing.Size(1, 1);
		public System.Drawing.Size MinimumDaySize { get; set; }
		public DefaultableBoolean MonthScrollButtonsVisible { get; set; }
		public MonthOrientation MonthOrientation { get; set; }
		public MonthHeaderCaptionStyle MonthHeaderCaptionStyle { get; set; } = MonthHeaderCaptionStyle.LongDescription;
		public DayOfWeekDisplayStyle DayOfWeekDisplayStyle { get; set; }
		public DayOfWeekCaptionStyle DayOfWeekCaptionStyle { get; set; }
		public DayDisplayStyle DayDisplayStyle { get; set; }
		public DateSelectionType DateSelectionType { get; set; }
		public UIElementButtonStyle ButtonStyle { get; set; }
		public UIElementBorderStyle BorderStyle { get; set; }
		public UIElementBorderStyle BorderStyleDay { get; set; }
		public UIElementBorderStyle BorderStyleDropDown { get; set; }
		public UIElementBorderStyle BorderStyleMonthHeader { get; set; }
		public UIElementBorderStyle BorderStyleMonthPopup { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
