// Stand-in for the vendor control library (not its code): a dialog that edits a copy of a date recurrence: its days of the week and its range; OK sets Result to OK.
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public class RecurrenceDialog : Form
	{
		private readonly CheckedListBox days = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true };
		private readonly DateTimePicker start = new DateTimePicker { Dock = DockStyle.Top, Format = DateTimePickerFormat.Short };
		private readonly DateTimePicker end = new DateTimePicker { Dock = DockStyle.Top, Format = DateTimePickerFormat.Short };

		public RecurrenceDialog(DateRecurrence recurrence)
		{
			this.DateRecurrence = new DateRecurrence(recurrence.RangeStartDate);
			this.DateRecurrence.InitializeFrom(recurrence);
			this.Text = "Recurrence";
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.ClientSize = new System.Drawing.Size(260, 260);
			for (int day = 0; day < 7; day++)
				this.days.Items.Add(((System.DayOfWeek)day).ToString(), (recurrence.PatternDaysOfWeek & (RecurrencePatternDaysOfWeek)(1 << day)) != 0);
			this.start.Value = recurrence.RangeStartDate;
			this.end.Value = recurrence.RangeEndDate > this.end.MaxDate ? this.end.MaxDate : recurrence.RangeEndDate;
			Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
			Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Dock = DockStyle.Bottom };
			ok.Click += (sender, e) => this.Accept();
			this.Controls.Add(this.days);
			this.Controls.Add(this.end);
			this.Controls.Add(this.start);
			this.Controls.Add(ok);
			this.Controls.Add(cancel);
			this.AcceptButton = ok;
			this.CancelButton = cancel;
		}

		/// <summary>The recurrence as the dialog edited it.</summary>
		public DateRecurrence DateRecurrence { get; private set; }

		public RecurrenceDialogResult Result { get; private set; } = RecurrenceDialogResult.Cancel;

		private void Accept()
		{
			RecurrencePatternDaysOfWeek pattern = RecurrencePatternDaysOfWeek.None;
			foreach (int index in this.days.CheckedIndices)
				pattern |= (RecurrencePatternDaysOfWeek)(1 << index);
			this.DateRecurrence.PatternDaysOfWeek = pattern;
			this.DateRecurrence.RangeStartDate = this.start.Value;
			this.DateRecurrence.RangeEndDate = this.end.Value;
			this.Result = RecurrenceDialogResult.OK;
		}
	}
}
