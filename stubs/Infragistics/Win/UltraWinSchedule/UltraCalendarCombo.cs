// Stand-in for the vendor control library (not its code): a date editor with a drop-down calendar (a date picker; Value is the date as an object).
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule.CalendarCombo;

namespace Infragistics.Win.UltraWinSchedule
{
	public partial class UltraCalendarCombo : DateTimePicker, ISupportInitialize
	{
		public UltraCalendarCombo()
		{
			base.Format = DateTimePickerFormat.Custom;
			// Until a Format is set the date shows as a short date.
			this.CustomFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;
			this.Appearance = new Appearance();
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
		/// CalendarInfo's, else the picker's) it goes on from the first with SpinWrap, else stops there, and the same before the first
		/// (days are compared: a date with a time of day reaches the last day).
		/// </summary>
		private void Spin(int direction)
		{
			if (this.isNull || this.ReadOnly)
				return;
			int n = direction * Math.Max(1, this.SpinButtonIncrementValue);
			DateTime date = base.Value;
			date = this.SpinButtonIncrement == SpinIncrementUnit.Weeks ? date.AddDays(7 * n) : this.SpinButtonIncrement == SpinIncrementUnit.Months ? date.AddMonths(n)
				: this.SpinButtonIncrement == SpinIncrementUnit.Years ? date.AddYears(n) : date.AddDays(n);
			DateTime first = this.CalendarInfo != null ? this.CalendarInfo.MinDate : this.MinDate;
			DateTime last = this.CalendarInfo != null ? this.CalendarInfo.MaxDate : this.MaxDate;
			if (date.Date > last.Date)
				date = this.SpinWrap ? first : last;
			else if (date.Date < first.Date)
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
			set
			{
				this.CustomFormat = value;
				this.Invalidate();
			}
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

		/// <summary>Delete or Backspace empties the control where it allows no date; F4 or Alt+Down drops the calendar down; a read-only control takes no other key.</summary>
		protected override void OnKeyDown(System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode == System.Windows.Forms.Keys.F4 || (e.KeyCode == System.Windows.Forms.Keys.Down && e.Alt))
			{
				this.ToggleDropDown();
				e.Handled = true;
				return;
			}
			if (this.ReadOnly && e.KeyCode != System.Windows.Forms.Keys.Tab)
			{
				e.Handled = true;
				return;
			}
			if ((e.KeyCode == System.Windows.Forms.Keys.Delete || e.KeyCode == System.Windows.Forms.Keys.Back) && this.AllowNull)
			{
				this.Value = null;
				e.Handled = true;
				return;
			}
			base.OnKeyDown(e);
		}

		/// <summary>An empty control shows its NullDateLabel (nothing by default) where the date shows. Mono's picker fills its face in the
		/// window colour whatever its BackColor: a back colour of its own (a validator's error look) is filled here, the date over it. The date
		/// is drawn here too where the Appearance gives a font of its own or TextPadding moves it in from the edges.</summary>
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
			base.OnPaint(e);
			// A BorderStyle set takes the place of the picker's own sunken border: its edge is cleared to the face and the style drawn there.
			if (this.BorderStyle != UIElementBorderStyle.Default)
			{
				using (System.Drawing.Pen face = new System.Drawing.Pen(System.Drawing.SystemColors.Window, 2))
					e.Graphics.DrawRectangle(face, 1, 1, this.ClientSize.Width - 2, this.ClientSize.Height - 2);
				AppearancePainting.DrawBorder(e.Graphics, this.ClientRectangle, this.BorderStyle, System.Drawing.Color.Empty);
			}
			bool ownBack = this.BackColor != System.Drawing.SystemColors.Window;
			System.Drawing.Font font = AppearancePainting.CreateFont(this.Font, this.Appearance.FontData);
			if (!this.isNull && !ownBack && font == null && this.TextPadding.IsEmpty)
				return;
			System.Drawing.Rectangle text = new System.Drawing.Rectangle(2, 2, Math.Max(0, this.ClientSize.Width - System.Windows.Forms.SystemInformation.VerticalScrollBarWidth - 6), Math.Max(0, this.ClientSize.Height - 4));
			using (System.Drawing.SolidBrush back = new System.Drawing.SolidBrush(ownBack ? this.BackColor : System.Drawing.SystemColors.Window))
				e.Graphics.FillRectangle(back, text);
			// The padding moves the text in from the left, and from the top and bottom as far as the control's height leaves room.
			int padY = Math.Max(0, Math.Min(this.TextPadding.Height, (text.Height - (font ?? this.Font).Height) / 2));
			text = new System.Drawing.Rectangle(text.X + this.TextPadding.Width, text.Y + padY, Math.Max(0, text.Width - this.TextPadding.Width), text.Height - 2 * padY);
			using (font)
				System.Windows.Forms.TextRenderer.DrawText(e.Graphics, this.isNull ? this.NullDateLabel ?? string.Empty : this.Text, font ?? this.Font, text, ownBack ? this.ForeColor : System.Drawing.SystemColors.WindowText,
					System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.SingleLine | System.Windows.Forms.TextFormatFlags.NoPadding);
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
		public UltraCalendarLook CalendarLook { get; set; }
		public bool WeekNumbersVisible { get; set; }
		public DefaultableBoolean YearScrollButtonsVisible { get; set; }
		public bool UseAlternateMonthAppearances { get; set; }
		public bool TrailingDaysVisible { get; set; } = true;
		public bool PlaceHoldersVisible { get; set; }
		public bool OverrideFontSettings { get; set; } = true;
		public bool MonthHeadersVisible { get; set; } = true;
		public bool DateButtonAreaVisible { get; set; } = true;
		public bool AutoSelect { get; set; } = true;
		public bool AllowWeekSelection { get; set; }
		public bool AllowMonthSelection { get; set; }
		public bool AllowMonthPopup { get; set; } = true;
		public TipStyleDay TipStyle { get; set; } = TipStyleDay.Default;
		public System.Drawing.Size MonthPadding { get; set; }
		public System.Drawing.Size MonthHeaderPadding { get; set; }
		public System.Drawing.Size MonthDimensions { get; set; } = new System.Drawing.Size(1, 1);
		public System.Drawing.Size MinimumDaySize { get; set; }
		public DefaultableBoolean MonthScrollButtonsVisible { get; set; }
		public MonthOrientation MonthOrientation { get; set; }
		public MonthHeaderCaptionStyle MonthHeaderCaptionStyle { get; set; } = MonthHeaderCaptionStyle.LongDescription;
		public DayOfWeekDisplayStyle DayOfWeekDisplayStyle { get; set; } = DayOfWeekDisplayStyle.AllMonths;
		public DayOfWeekCaptionStyle DayOfWeekCaptionStyle { get; set; }
		public DayDisplayStyle DayDisplayStyle { get; set; }
		public DateSelectionType DateSelectionType { get; set; }
		public UIElementButtonStyle ButtonStyle { get; set; }
		private UIElementBorderStyle borderStyle;

		/// <summary>The border drawn round the combo (the picker's own by default); a change redraws it. The day, month header and
		/// month popup borders go to the drop-down's calendar, the drop-down border round the drop-down.</summary>
		public UIElementBorderStyle BorderStyle { get { return this.borderStyle; } set { this.borderStyle = value; this.Invalidate(); } }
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
