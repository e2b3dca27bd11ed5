// Stand-in for the vendor control library (not its code): the timeline view schedule control, keeping its intervals and owner settings.
namespace Infragistics.Win.UltraWinSchedule
{
	public partial class UltraTimelineView : ControlWithActivityBase
	{
		private readonly DateTimeIntervalsCollection additionalIntervals = new DateTimeIntervalsCollection();

		public int MaximumOwnersInView { get; set; }
		public TimelineViewOwnerGroupingStyle OwnerGroupingStyle { get; set; }
		public DefaultableBoolean OwnerHeadersVisible { get; set; }
		public int ColumnWidth { get; set; }
		public DateTimeInterval PrimaryInterval { get; set; }
		public TimelineViewColumnSizing ColumnSizing { get; set; }
		public TimelineViewOwnerSizing OwnerSizing { get; set; }
		public TextOrientationInfo OwnerHeaderTextOrientation { get; set; }

		/// <summary>The date and time last scrolled into view.</summary>
		public System.DateTime? DateTimeInView { get; private set; }

		/// <summary>Scrolls the timeline so that the column holding the time is the first shown.</summary>
		public void EnsureDateTimeVisible(System.DateTime dateTime)
		{
			this.DateTimeInView = dateTime;
			this.origin = this.ColumnStart(dateTime);
			this.scroll.Value = 0;
			this.Invalidate();
		}

		/// <summary>The calendar's active date the timeline last showed.</summary>
		private System.DateTime? activeDate;

		/// <summary>A new active day of the calendar is brought into view, at the time of day shown.</summary>
		protected override void OnCalendarViewChanged()
		{
			System.DateTime? active = this.CalendarInfo.ActiveDay != null ? this.CalendarInfo.ActiveDay.Date : (System.DateTime?)null;
			if (this.activeDate != null && active != null && active != this.activeDate)
			{
				this.origin = this.ColumnStart(active.Value.Add(this.FirstTime.TimeOfDay));
				this.scroll.Value = 0;
			}
			this.activeDate = active;
			base.OnCalendarViewChanged();
		}

		// The heights of a header band, an appointment's bar and the lowest row (half as high again under touch metrics).
		private int BandHeight { get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 20); } }
		private int BarHeight { get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 20); } }
		private int MinRowHeight { get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 30); } }

		/// <summary>The scroll bar is half as high again under touch metrics.</summary>
		protected override void OnLayout(System.Windows.Forms.LayoutEventArgs e)
		{
			this.scroll.Height = Infragistics.Win.Touch.UltraTouchProvider.Scale(this, System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight);
			base.OnLayout(e);
		}
		private readonly System.Windows.Forms.HScrollBar scroll = new System.Windows.Forms.HScrollBar { Dock = System.Windows.Forms.DockStyle.Bottom, Minimum = -1000, Maximum = 1000, LargeChange = 1 };
		private System.DateTime? origin;

		/// <summary>The timeline: a row for each shown owner, its header on the left, a header band for each interval over the
		/// columns of the primary interval, and the appointments as bars from their start to their end. The scroll bar moves a column at a time.</summary>
		public UltraTimelineView()
		{
			this.DoubleBuffered = true;
			this.scroll.ValueChanged += (sender, e) => this.Invalidate();
			this.Controls.Add(this.scroll);
		}

		/// <summary>The span of one column: the primary interval (30 minutes where none, or a time interval of no length, is set).</summary>
		private System.TimeSpan ColumnSpan
		{
			get
			{
				TimeInterval time = this.PrimaryInterval as TimeInterval;
				if (time != null && time.Interval > 0)
					return System.TimeSpan.FromMinutes(System.Math.Max(1, time.Interval) * (time.IntervalUnits == TimeIntervalUnits.Hours ? 60 : 1));
				DateInterval date = this.PrimaryInterval as DateInterval;
				if (date != null)
					return System.TimeSpan.FromDays(System.Math.Max(1, date.Interval) * (date.IntervalUnits == DateIntervalUnits.Weeks ? 7 : date.IntervalUnits == DateIntervalUnits.Months ? 30 : date.IntervalUnits == DateIntervalUnits.Years ? 365 : 1));
				return System.TimeSpan.FromMinutes(30);
			}
		}

		private System.DateTime ColumnStart(System.DateTime time)
		{
			long span = this.ColumnSpan.Ticks;
			return new System.DateTime(time.Date.Ticks + (time.TimeOfDay.Ticks / span) * span);
		}

		private int ColumnPixels
		{
			get { return this.SizedColumnWidth(this.ColumnWidth > 0 ? this.ColumnWidth : 35); }
		}

		private int OwnerHeaderWidth
		{
			get { return this.OwnerHeadersVisibleResolved ? 100 : 0; }
		}

		private int HeaderHeight
		{
			get { return BandHeight * (this.AdditionalIntervals.Count + 1); }
		}

		/// <summary>The time at the left edge: the time scrolled into view, else the column before the earliest appointment's (or now), moved by the scroll bar.</summary>
		private System.DateTime FirstTime
		{
			get
			{
				if (this.origin == null)
				{
					System.DateTime first = System.DateTime.Now;
					bool any = false;
					foreach (Appointment appointment in this.CalendarInfo.Appointments)
						if (!any || appointment.StartDateTime < first)
						{
							first = appointment.StartDateTime;
							any = true;
						}
					return this.ColumnStart(first) - this.ColumnSpan + new System.TimeSpan(this.ColumnSpan.Ticks * this.scroll.Value);
				}
				return this.origin.Value + new System.TimeSpan(this.ColumnSpan.Ticks * this.scroll.Value);
			}
		}

		private int XOf(System.DateTime time, System.DateTime first)
		{
			return this.OwnerHeaderWidth + (int)((time - first).Ticks * this.ColumnPixels / this.ColumnSpan.Ticks);
		}

		/// <summary>The owners shown as rows: the visible owners (the unassigned owner alone when none is visible).</summary>
		private System.Collections.Generic.List<Owner> ShownOwners()
		{
			System.Collections.Generic.List<Owner> owners = new System.Collections.Generic.List<Owner>(this.CalendarInfo.VisibleOwners);
			if (owners.Count == 0)
				owners.Add(this.CalendarInfo.Owners.UnassignedOwner);
			return owners;
		}

		/// <summary>The time an appointment's bar covers: an all-day event its whole days.</summary>
		private static void BarRange(Appointment appointment, out System.DateTime start, out System.DateTime end)
		{
			start = appointment.AllDayEvent ? appointment.StartDateTime.Date : appointment.StartDateTime;
			end = appointment.AllDayEvent ? (appointment.EndDateTime.Date > start ? appointment.EndDateTime.Date : start.AddDays(1)) : appointment.EndDateTime;
		}

		/// <summary>Each shown owner's row (top to bottom) and the bars of its appointments in lanes, overlapping ones one under the other.</summary>
		private void LayoutRows(out System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle>> rows, out System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> bars)
		{
			rows = new System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle>>();
			bars = new System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>>();
			System.DateTime first = this.FirstTime;
			int y = this.HeaderHeight;
			foreach (Owner owner in this.ShownOwners())
			{
				System.Collections.Generic.List<Appointment> shown = new System.Collections.Generic.List<Appointment>();
				// Recurring appointments by their occurrences in the columns in view.
				foreach (Appointment appointment in this.CalendarInfo.GetShownAppointments(first, first + new System.TimeSpan(this.ColumnSpan.Ticks * ((this.ClientSize.Width - this.OwnerHeaderWidth) / this.ColumnPixels + 1))))
					if ((appointment.OwnerKey ?? string.Empty) == owner.Key)
						shown.Add(appointment);
				shown.Sort((a, b) => a.StartDateTime.CompareTo(b.StartDateTime));
				System.Collections.Generic.List<System.DateTime> laneEnds = new System.Collections.Generic.List<System.DateTime>();
				foreach (Appointment appointment in shown)
				{
					System.DateTime start, end;
					BarRange(appointment, out start, out end);
					int lane = laneEnds.FindIndex(laneEnd => laneEnd <= start);
					if (lane < 0)
					{
						lane = laneEnds.Count;
						laneEnds.Add(end);
					}
					else
						laneEnds[lane] = end;
					int left = this.XOf(start, first), right = this.XOf(end, first);
					bars.Add(new System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>(appointment,
						new System.Drawing.Rectangle(left, y + 3 + lane * BarHeight, System.Math.Max(6, right - left), BarHeight - 2)));
				}
				int height = this.RowHeight(owner, laneEnds.Count * BarHeight + 6);
				rows.Add(new System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle>(owner, new System.Drawing.Rectangle(0, y, this.ClientSize.Width, height)));
				y += height;
			}
		}

		public override Owner OwnerFromPoint(System.Drawing.Point point)
		{
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle>> rows;
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> bars;
			this.LayoutRows(out rows, out bars);
			foreach (System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle> row in rows)
				if (row.Value.Contains(point))
					return row.Key;
			return null;
		}

		/// <summary>The start of the column under the point (null left of the columns).</summary>
		public override System.DateTime? DateTimeFromPoint(System.Drawing.Point point)
		{
			if (point.X < this.OwnerHeaderWidth)
				return null;
			return this.FirstTime + new System.TimeSpan(this.ColumnSpan.Ticks * ((point.X - this.OwnerHeaderWidth) / this.ColumnPixels));
		}

		/// <summary>The bar at the point (the last drawn on top); its right edge resizes it.</summary>
		protected override Appointment AppointmentFromPoint(System.Drawing.Point point, out bool atEndEdge)
		{
			atEndEdge = false;
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle>> rows;
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> bars;
			this.LayoutRows(out rows, out bars);
			if (point.X < this.OwnerHeaderWidth || point.Y < this.HeaderHeight)
				return null;
			for (int i = bars.Count - 1; i >= 0; i--)
				if (bars[i].Value.Contains(point))
				{
					atEndEdge = point.X >= bars[i].Value.Right - 4;
					return bars[i].Key;
				}
			return null;
		}

		protected override System.Drawing.Rectangle AppointmentBounds(Appointment appointment)
		{
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle>> rows;
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> bars;
			this.LayoutRows(out rows, out bars);
			foreach (System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle> bar in bars)
				if (bar.Key == appointment)
					return bar.Value;
			return System.Drawing.Rectangle.Empty;
		}

		/// <summary>A double click on a bar opens the appointment's dialog; on an owner's empty column, the dialog for a new appointment of that column and owner.</summary>
		protected override void OnMouseDoubleClick(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			bool atEndEdge;
			Appointment appointment = this.AppointmentFromPoint(e.Location, out atEndEdge);
			System.DateTime? time = this.DateTimeFromPoint(e.Location);
			Owner owner = this.OwnerFromPoint(e.Location);
			if (appointment == null && time != null && owner != null && e.Y >= this.HeaderHeight)
			{
				appointment = new Appointment(time.Value, time.Value + this.ColumnSpan);
				if (owner != this.CalendarInfo.Owners.UnassignedOwner)
					appointment.Owner = owner;
			}
			if (appointment != null)
			{
				this.CalendarInfo.DisplayAppointmentDialog(appointment);
				this.Invalidate();
			}
		}

		/// <summary>The start of the header cell (of the interval) holding the time.</summary>
		private static System.DateTime BandStart(DateTimeInterval interval, System.DateTime time)
		{
			DateInterval date = interval as DateInterval;
			if (date == null)
				return time;
			switch (date.IntervalUnits)
			{
				case DateIntervalUnits.Weeks:
					return time.Date.AddDays(-(int)time.DayOfWeek);
				case DateIntervalUnits.Months:
					return new System.DateTime(time.Year, time.Month, 1);
				case DateIntervalUnits.Years:
					return new System.DateTime(time.Year, 1, 1);
				default:
					return time.Date;
			}
		}

		/// <summary>The start of the header cell after the one starting at the time.</summary>
		private System.DateTime BandNext(DateTimeInterval interval, System.DateTime start)
		{
			DateInterval date = interval as DateInterval;
			if (date == null)
				return start + this.ColumnSpan;
			switch (date.IntervalUnits)
			{
				case DateIntervalUnits.Weeks:
					return start.AddDays(7);
				case DateIntervalUnits.Months:
					return start.AddMonths(1);
				case DateIntervalUnits.Years:
					return start.AddYears(1);
				default:
					return start.AddDays(1);
			}
		}

		private static string BandText(DateTimeInterval interval, System.DateTime start)
		{
			if (!string.IsNullOrEmpty(interval.HeaderTextFormat))
				return start.ToString(interval.HeaderTextFormat);
			DateInterval date = interval as DateInterval;
			if (date == null)
				return start.ToShortTimeString();
			return start.ToString(date.IntervalUnits == DateIntervalUnits.Months ? "MMMM yyyy" : date.IntervalUnits == DateIntervalUnits.Years ? "yyyy" : "d");
		}

		/// <summary>Draws the header bands (the last added interval on top, the primary interval's columns at the bottom; each band's label on the left),
		/// the owners' rows with their names, and the bars with their subjects (the selected ones framed).</summary>
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
			base.OnPaint(e);
			System.Drawing.Graphics g = e.Graphics;
			g.Clear(System.Drawing.Color.White);
			System.DateTime first = this.FirstTime;
			int columns = this.ColumnsShown;
			System.DateTime last = first + new System.TimeSpan(this.ColumnSpan.Ticks * columns);
			System.Collections.Generic.List<DateTimeInterval> bands = new System.Collections.Generic.List<DateTimeInterval>();
			for (int i = this.AdditionalIntervals.Count - 1; i >= 0; i--)
				bands.Add(this.AdditionalIntervals[i]);
			bands.Add(this.PrimaryInterval ?? new TimeInterval(30, TimeIntervalUnits.Minutes));
			System.Windows.Forms.TextFormatFlags flags = System.Windows.Forms.TextFormatFlags.EndEllipsis | System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.HorizontalCenter;
			for (int band = 0; band < bands.Count; band++)
			{
				System.Drawing.Rectangle label = new System.Drawing.Rectangle(0, band * BandHeight, this.OwnerHeaderWidth, BandHeight);
				g.FillRectangle(System.Drawing.SystemBrushes.Control, 0, band * BandHeight, this.ClientSize.Width, BandHeight);
				System.Windows.Forms.TextRenderer.DrawText(g, bands[band].LabelText, this.Font, label, this.ForeColor, flags);
				bool primary = band == bands.Count - 1;
				for (System.DateTime cell = primary ? first : BandStart(bands[band], first); cell < last; )
				{
					System.DateTime next = primary ? cell + this.ColumnSpan : BandNext(bands[band], cell);
					int left = System.Math.Max(this.OwnerHeaderWidth, this.XOf(cell, first)), right = System.Math.Min(this.ClientSize.Width, this.XOf(next, first));
					System.Drawing.Rectangle box = new System.Drawing.Rectangle(left, band * BandHeight, right - left, BandHeight);
					g.DrawRectangle(System.Drawing.SystemPens.ControlDark, box);
					System.Windows.Forms.TextRenderer.DrawText(g, BandText(bands[band], cell), this.Font, box, this.ForeColor, flags);
					cell = next;
				}
			}
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle>> rows;
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> bars;
			this.LayoutRows(out rows, out bars);
			foreach (System.Collections.Generic.KeyValuePair<Owner, System.Drawing.Rectangle> row in rows)
			{
				for (int column = 0; column < columns; column++)
					g.DrawLine(System.Drawing.Pens.Gainsboro, this.OwnerHeaderWidth + column * this.ColumnPixels, row.Value.Top, this.OwnerHeaderWidth + column * this.ColumnPixels, row.Value.Bottom);
				g.DrawLine(System.Drawing.Pens.LightGray, 0, row.Value.Bottom - 1, this.ClientSize.Width, row.Value.Bottom - 1);
				if (this.OwnerHeaderWidth > 0)
				{
					System.Drawing.Rectangle header = new System.Drawing.Rectangle(0, row.Value.Top, this.OwnerHeaderWidth, row.Value.Height - 1);
					g.FillRectangle(System.Drawing.SystemBrushes.Control, header);
					System.Windows.Forms.TextRenderer.DrawText(g, row.Key.ToString(), this.Font, header, this.ForeColor, flags);
				}
			}
			g.SetClip(new System.Drawing.Rectangle(this.OwnerHeaderWidth, this.HeaderHeight, this.ClientSize.Width, this.ClientSize.Height));
			foreach (System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle> bar in bars)
			{
				g.FillRectangle(System.Drawing.Brushes.LightSteelBlue, bar.Value);
				bool selected = this.CalendarInfo.SelectedAppointments.Contains(bar.Key);
				g.DrawRectangle(selected ? System.Drawing.Pens.Black : System.Drawing.Pens.SteelBlue, bar.Value.X, bar.Value.Y, bar.Value.Width - 1, bar.Value.Height - 1);
				System.Drawing.Rectangle text = System.Drawing.Rectangle.Intersect(bar.Value, new System.Drawing.Rectangle(this.OwnerHeaderWidth, 0, this.ClientSize.Width - this.OwnerHeaderWidth, this.ClientSize.Height));
				System.Windows.Forms.TextRenderer.DrawText(g, bar.Key.Subject, this.Font, text, System.Drawing.Color.Black, System.Windows.Forms.TextFormatFlags.EndEllipsis | System.Windows.Forms.TextFormatFlags.VerticalCenter);
			}
			g.ResetClip();
		}

		public DateTimeIntervalsCollection AdditionalIntervals
		{
			get { return this.additionalIntervals; }
		}

		/// <summary>The setting, with Default counting as True.</summary>
		public bool OwnerHeadersVisibleResolved
		{
			get { return this.OwnerHeadersVisible != DefaultableBoolean.False; }
		}
	}
}
