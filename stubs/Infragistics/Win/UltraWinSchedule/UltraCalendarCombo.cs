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
			set { base.Value = Convert.ToDateTime(value); }
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
