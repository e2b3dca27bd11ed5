// Stand-in for the vendor control library (not its code): what the plain recurrence dialogs (2003 and 2007 look) share: the
// appointment's time, the pattern (daily, weekly on days of the week, monthly on a day, yearly on a month's day, every so many),
// the range (its start; no end, an end after so many occurrences or by a date), the accepting button, Cancel and Remove Recurrence.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public abstract class RecurrenceDialogBase : Form
	{
		private readonly RecurrenceDialogResult acceptResult;
		private readonly Appointment appointment;
		private readonly DateTimePicker start = TimePicker("start"), end = TimePicker("end");
		private readonly RadioButton daily = Radio("daily", "Daily"), weekly = Radio("weekly", "Weekly"), monthly = Radio("monthly", "Monthly"), yearly = Radio("yearly", "Yearly");
		private readonly NumericUpDown interval = new NumericUpDown { Name = "interval", Minimum = 1, Maximum = 99, Width = 50 };
		private readonly Label unit = new Label { Name = "unit", AutoSize = true };
		private readonly CheckBox[] days = new CheckBox[7];
		private readonly Label onDay = new Label { Text = "On day", AutoSize = true };
		private readonly NumericUpDown dayOfMonth = new NumericUpDown { Name = "dayOfMonth", Minimum = 1, Maximum = 31, Width = 50 };
		private readonly ComboBox month = new ComboBox { Name = "month", DropDownStyle = ComboBoxStyle.DropDownList, Width = 110 };
		private readonly DateTimePicker rangeStart = DatePicker("rangeStart"), rangeEnd = DatePicker("rangeEnd");
		private readonly RadioButton noEnd = Radio("noEnd", "No end date"), endAfter = Radio("endAfter", "End after:"), endBy = Radio("endBy", "End by:");
		private readonly NumericUpDown occurrences = new NumericUpDown { Name = "occurrences", Minimum = 1, Maximum = 999, Width = 60 };

		protected RecurrenceDialogBase(Appointment appointment, AppointmentRecurrence recurrence, string acceptText, RecurrenceDialogResult acceptResult, bool canRemove, bool allowNoEndDate)
		{
			this.Text = "Appointment Recurrence";
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.Recurrence = recurrence;
			this.Result = RecurrenceDialogResult.Cancel;
			this.acceptResult = acceptResult;
			this.appointment = appointment;
			this.ClientSize = new Size(490, 330);

			GroupBox time = Group("Appointment time", 8, 50);
			Place(time, new Label { Text = "Start:", AutoSize = true }, 10, 22);
			Place(time, this.start, 55, 19);
			Place(time, new Label { Text = "End:", AutoSize = true }, 200, 22);
			Place(time, this.end, 240, 19);

			GroupBox pattern = Group("Recurrence pattern", 64, 130);
			Place(pattern, this.daily, 10, 20);
			Place(pattern, this.weekly, 10, 44);
			Place(pattern, this.monthly, 10, 68);
			Place(pattern, this.yearly, 10, 92);
			Place(pattern, new Label { Text = "Every", AutoSize = true }, 120, 22);
			Place(pattern, this.interval, 165, 19);
			Place(pattern, this.unit, 220, 22);
			System.Globalization.DateTimeFormatInfo format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat;
			for (int day = 0; day < 7; day++)
			{
				this.days[day] = new CheckBox { Name = ((System.DayOfWeek)day).ToString(), Text = format.AbbreviatedDayNames[day], AutoSize = true };
				Place(pattern, this.days[day], 110 + (day % 4) * 85, day < 4 ? 50 : 74);
			}
			Place(pattern, this.onDay, 110, 52);
			Place(pattern, this.dayOfMonth, 165, 49);
			for (int m = 1; m <= 12; m++)
				this.month.Items.Add(format.GetMonthName(m));
			Place(pattern, this.month, 225, 49);

			GroupBox range = Group("Range of recurrence", 200, 90);
			Place(range, new Label { Text = "Start:", AutoSize = true }, 10, 22);
			Place(range, this.rangeStart, 55, 19);
			Place(range, this.noEnd, 215, 14);
			Place(range, this.endAfter, 215, 38);
			Place(range, this.occurrences, 330, 37);
			Place(range, new Label { Text = "occurrences", AutoSize = true }, 392, 40);
			Place(range, this.endBy, 215, 62);
			Place(range, this.rangeEnd, 330, 61);

			FlowLayoutPanel buttons = new FlowLayoutPanel { Bounds = new Rectangle(8, 296, 475, 32) };
			buttons.Controls.Add(this.CreateButton(acceptText, acceptResult));
			buttons.Controls.Add(this.CreateButton("Cancel", RecurrenceDialogResult.Cancel));
			Button remove = this.CreateButton("Remove Recurrence", RecurrenceDialogResult.RemoveRecurrence);
			remove.Enabled = canRemove;
			buttons.Controls.Add(remove);
			this.Controls.AddRange(new Control[] { time, pattern, range, buttons });

			this.noEnd.Enabled = allowNoEndDate;
			this.ShowSettings(Seed(appointment, recurrence), allowNoEndDate);
			foreach (RadioButton frequency in new[] { this.daily, this.weekly, this.monthly, this.yearly })
				frequency.CheckedChanged += (sender, e) => this.ShowFrequency();
			this.ShowFrequency();
		}

		public RecurrenceDialogResult Result { get; private set; }

		/// <summary>The recurrence edited (it takes the dialog's settings when the dialog is closed with the accepting button).</summary>
		public AppointmentRecurrence Recurrence { get; private set; }

		/// <summary>The recurrence's settings, those it leaves unset taken from the appointment (its date, day), its time and duration the appointment's.</summary>
		private static AppointmentRecurrence Seed(Appointment appointment, AppointmentRecurrence recurrence)
		{
			AppointmentRecurrence seed = new AppointmentRecurrence();
			seed.InitializeFrom(recurrence, false);
			DateTime start = appointment != null ? appointment.StartDateTime : DateTime.Now;
			if (seed.RangeStartDate == default(DateTime))
				seed.RangeStartDate = start.Date;
			if (appointment != null || seed.OccurrenceDuration <= TimeSpan.Zero)
			{
				seed.OccurrenceStartTime = start.TimeOfDay;
				seed.OccurrenceDuration = appointment != null && appointment.EndDateTime > start ? appointment.EndDateTime - start : TimeSpan.FromMinutes(30);
			}
			if (seed.PatternDaysOfWeek == RecurrencePatternDaysOfWeek.None)
				seed.PatternDaysOfWeek = (RecurrencePatternDaysOfWeek)(1 << (int)seed.RangeStartDate.DayOfWeek);
			if (seed.PatternDayOfMonth <= 0)
				seed.PatternDayOfMonth = seed.RangeStartDate.Day;
			if (seed.PatternMonthOfYear <= 0)
				seed.PatternMonthOfYear = seed.RangeStartDate.Month;
			if (seed.RangeEndDate <= seed.RangeStartDate)
				seed.RangeEndDate = seed.RangeStartDate.AddMonths(3);
			if (seed.RangeMaxOccurrences <= 0)
				seed.RangeMaxOccurrences = 10;
			return seed;
		}

		private void ShowSettings(AppointmentRecurrence seed, bool allowNoEndDate)
		{
			this.start.Value = DateTime.Today + seed.OccurrenceStartTime;
			this.end.Value = DateTime.Today + seed.OccurrenceStartTime + seed.OccurrenceDuration;
			RadioButton frequency = seed.PatternFrequency == RecurrencePatternFrequency.Weekly ? this.weekly : seed.PatternFrequency == RecurrencePatternFrequency.Monthly ? this.monthly : seed.PatternFrequency == RecurrencePatternFrequency.Yearly ? this.yearly : this.daily;
			frequency.Checked = true;
			this.interval.Value = Math.Max(1, Math.Min(99, seed.PatternInterval));
			for (int day = 0; day < 7; day++)
				this.days[day].Checked = (seed.PatternDaysOfWeek & (RecurrencePatternDaysOfWeek)(1 << day)) != 0;
			this.dayOfMonth.Value = Math.Min(31, seed.PatternDayOfMonth);
			this.month.SelectedIndex = Math.Min(12, seed.PatternMonthOfYear) - 1;
			this.rangeStart.Value = seed.RangeStartDate;
			this.rangeEnd.Value = seed.RangeEndDate;
			this.occurrences.Value = Math.Min(999, seed.RangeMaxOccurrences);
			RadioButton limit = seed.RangeLimit == RecurrenceRangeLimit.LimitByDate ? this.endBy : seed.RangeLimit != RecurrenceRangeLimit.NoLimit || !allowNoEndDate ? this.endAfter : this.noEnd;
			limit.Checked = true;
		}

		/// <summary>The settings the chosen frequency uses: the unit of its interval, the days of the week (weekly), the day (monthly, yearly) and the month (yearly).</summary>
		private void ShowFrequency()
		{
			this.unit.Text = this.weekly.Checked ? "week(s) on:" : this.monthly.Checked ? "month(s)" : this.yearly.Checked ? "year(s)" : "day(s)";
			foreach (CheckBox day in this.days)
				day.Visible = this.weekly.Checked;
			this.onDay.Visible = this.dayOfMonth.Visible = this.monthly.Checked || this.yearly.Checked;
			this.month.Visible = this.yearly.Checked;
		}

		/// <summary>Puts the dialog's settings into the recurrence, and its time into the series' appointment (its occurrences are at its time).</summary>
		private void Accept()
		{
			AppointmentRecurrence recurrence = this.Recurrence;
			recurrence.PatternFrequency = this.weekly.Checked ? RecurrencePatternFrequency.Weekly : this.monthly.Checked ? RecurrencePatternFrequency.Monthly : this.yearly.Checked ? RecurrencePatternFrequency.Yearly : RecurrencePatternFrequency.Daily;
			recurrence.PatternInterval = (int)this.interval.Value;
			RecurrencePatternDaysOfWeek pattern = RecurrencePatternDaysOfWeek.None;
			for (int day = 0; day < 7; day++)
				if (this.days[day].Checked)
					pattern |= (RecurrencePatternDaysOfWeek)(1 << day);
			recurrence.PatternDaysOfWeek = pattern;
			recurrence.PatternDayOfMonth = (int)this.dayOfMonth.Value;
			recurrence.PatternMonthOfYear = this.month.SelectedIndex + 1;
			recurrence.RangeStartDate = this.rangeStart.Value.Date;
			recurrence.RangeEndDate = this.rangeEnd.Value.Date;
			recurrence.RangeMaxOccurrences = (int)this.occurrences.Value;
			recurrence.RangeLimit = this.endBy.Checked ? RecurrenceRangeLimit.LimitByDate : this.endAfter.Checked ? RecurrenceRangeLimit.LimitByNumberOfOccurrences : RecurrenceRangeLimit.NoLimit;
			recurrence.OccurrenceStartTime = this.start.Value.TimeOfDay;
			TimeSpan duration = this.end.Value.TimeOfDay - this.start.Value.TimeOfDay;
			recurrence.OccurrenceDuration = duration > TimeSpan.Zero ? duration : duration + TimeSpan.FromDays(1);
			Appointment series = this.appointment == null ? null : this.appointment.RecurringAppointmentRoot ?? this.appointment;
			if (series != null)
			{
				series.StartDateTime = series.StartDateTime.Date + recurrence.OccurrenceStartTime;
				series.EndDateTime = series.StartDateTime + recurrence.OccurrenceDuration;
			}
		}

		private Button CreateButton(string text, RecurrenceDialogResult result)
		{
			Button button = new Button { Text = text, AutoSize = true, Name = text.Replace(" ", "") };
			button.Click += (sender, e) =>
			{
				// A weekly pattern needs a day ticked: without one the dialog says so and stays open.
				if (result == this.acceptResult && this.weekly.Checked && !Array.Exists(this.days, day => day.Checked))
				{
					MessageBox.Show(this, "Select at least one day of the week for a weekly pattern.", this.Text);
					return;
				}
				this.Result = result;
				if (result == this.acceptResult)
					this.Accept();
				this.Close();
			};
			return button;
		}

		private GroupBox Group(string text, int top, int height)
		{
			return new GroupBox { Text = text, Bounds = new Rectangle(8, top, 475, height) };
		}

		private static void Place(Control parent, Control control, int x, int y)
		{
			control.Location = new Point(x, y);
			parent.Controls.Add(control);
		}

		private static RadioButton Radio(string name, string text)
		{
			return new RadioButton { Name = name, Text = text, AutoSize = true };
		}

		private static DateTimePicker TimePicker(string name)
		{
			return new DateTimePicker { Name = name, Format = DateTimePickerFormat.Custom, CustomFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern, ShowUpDown = true, Width = 100 };
		}

		private static DateTimePicker DatePicker(string name)
		{
			return new DateTimePicker { Name = name, Format = DateTimePickerFormat.Short, Width = 120 };
		}
	}
}
