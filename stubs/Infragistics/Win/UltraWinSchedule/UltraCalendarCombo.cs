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
		}

		public DateButtonsCollection DateButtons { get; } = new DateButtonsCollection();
		public int NonAutoSizeHeight { get; set; }
		public bool AllowNull { get; set; }
		public UltraCalendarInfo CalendarInfo { get; set; }
		public bool SpinButtonsVisible { get; set; }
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

		/// <summary>The date; a change raises ValueChanged.</summary>
		public new object Value
		{
			get { return base.Value; }
			set
			{
				// The picker holds only the dates between its MinDate and MaxDate; a date outside them is held at the nearer one.
				DateTime date = Convert.ToDateTime(value);
				base.Value = date < this.MinDate ? this.MinDate : date > this.MaxDate ? this.MaxDate : date;
			}
		}

		public string NullDateLabel { get; set; }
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
