// Stand-in for the vendor control library (not its code): the base of the month and week views, keeping their owner settings; drawn plainly as a grid of the weeks shown (the month view's VisibleWeeks, six where it is not set, from the week of the first of the current month; one, the current week, for the week view) under a row of day-of-week headers, each day listing its holidays, appointments and notes; owners shown separately each get such a grid side by side.
namespace Infragistics.Win.UltraWinSchedule
{
	public abstract partial class UltraMonthViewSingleBase : ControlWithActivityBase
	{
		public int MaximumOwnersInView { get; set; }
		private OwnerDisplayStyle ownerDisplayStyle;

		/// <summary>Whether the owners share one area or each has its own; a change draws the view again in its new areas.</summary>
		public OwnerDisplayStyle OwnerDisplayStyle { get { return this.ownerDisplayStyle; } set { this.ownerDisplayStyle = value; this.Invalidate(); } }
		public OwnerNavigationStyle OwnerNavigationStyle { get; set; }
		public DefaultableBoolean ShowOwnerHeader { get; set; }
		public TimeDisplayStyleEnum TimeDisplayStyle { get; set; }
		public AlphaBlendMode AlphaBlendMode { get; set; }

		/// <summary>The state flags (1: the calendar has an active day, 2: it is today) the views share.</summary>
		protected long DayState
		{
			get
			{
				Day active = this.CalendarInfo.ActiveDay;
				return active == null ? 0 : 1 | (active.Date == System.DateTime.Today ? 2 : 0);
			}
		}

		/// <summary>Performs an action of the views by name on the calendar's active day; false when the state does not permit it (a move needs an active day).
		/// A move with shift selects from the other end of the active day's selected range (else the old day) to the new day; with control it adds the new day to the selection; else the new day alone is selected.</summary>
		protected bool PerformDayAction(string action, bool shift, bool control)
		{
			if (action == "ActivateToday")
			{
				this.CalendarInfo.ActivateDay(System.DateTime.Today);
				return true;
			}
			Day active = this.CalendarInfo.ActiveDay;
			if (active == null)
				return false;
			int days = action == "NextDay" ? 1 : action == "PreviousDay" ? -1 : action == "NextWeek" ? 7 : action == "PreviousWeek" ? -7 : 0;
			if (days == 0)
				return false;
			System.DateTime to = active.Date.AddDays(days);
			if (shift)
			{
				System.DateTime anchor = active.Date;
				foreach (DateRange range in this.CalendarInfo.SelectedDateRanges)
					if (range.StartDate <= active.Date && range.EndDate >= active.Date)
						anchor = range.StartDate == active.Date ? range.EndDate : range.StartDate;
				this.CalendarInfo.SelectedDateRanges.Clear();
				this.CalendarInfo.SelectedDateRanges.Add(anchor, to);
			}
			else if (control)
				this.CalendarInfo.SelectedDateRanges.Add(to);
			else
				this.CalendarInfo.SelectedDateRanges.Clear();
			this.CalendarInfo.ActivateDay(to);
			this.Invalidate();
			return true;
		}

		/// <summary>The setting, with Default counting as True.</summary>
		public bool ShowOwnerHeaderResolved
		{
			get { return this.ShowOwnerHeader != DefaultableBoolean.False; }
		}

		private Appearance appearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		// The day-of-week header's and an appointment line's heights (half as high again under touch metrics).
		private int HeaderHeight { get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 20); } }
		private int LineHeight { get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 16); } }

		public UIElementBorderStyle BorderStyle { get; set; }
		private ActivityDisplayStyleEnum activityDisplayStyle = ActivityDisplayStyleEnum.All;

		/// <summary>Which activities the days list: appointments, notes and holidays as its flags say (None: the days stay empty); a change redraws the view.</summary>
		public ActivityDisplayStyleEnum ActivityDisplayStyle
		{
			get { return this.activityDisplayStyle; }
			set { this.activityDisplayStyle = value; this.Invalidate(); }
		}

		public void ResetAppearance()
		{
			this.appearance = null;
			this.Invalidate();
		}

		public event BeforeScrollEventHandler BeforeScroll;
		public event AfterScrollEventHandler AfterScroll;

		/// <summary>The first day shown once the view was scrolled (ScrollDayIntoView).</summary>
		private System.DateTime? scrolledFirstDate;

		/// <summary>The calendar's day shown first.</summary>
		public Day FirstVisibleDay
		{
			get { return this.CalendarInfo.GetDay(this.FirstShownDate, true); }
		}

		public void ScrollDayIntoView(System.DateTime date)
		{
			this.ScrollDayIntoView(date, false);
		}

		/// <summary>Scrolls so that the week of the date is shown (the first week shown when scrollToTop is set or the
		/// date is not in view); BeforeScroll (cancelable) and AfterScroll are raised around a scroll.</summary>
		public void ScrollDayIntoView(System.DateTime date, bool scrollToTop)
		{
			System.DateTime first = this.FirstShownDate;
			date = date.Date;
			if (!scrollToTop && date >= first && date < first.AddDays(7 * this.WeeksShown))
				return;
			System.DateTime newFirst = this.CalendarInfo.GetDateForFirstDayOfWeek(date);
			if (newFirst == first)
				return;
			BeforeScrollEventArgs before = new BeforeScrollEventArgs(newFirst);
			if (this.BeforeScroll != null)
				this.BeforeScroll(this, before);
			if (before.Cancel)
				return;
			this.scrolledFirstDate = newFirst;
			this.Invalidate();
			if (this.AfterScroll != null)
				this.AfterScroll(this, new AfterScrollEventArgs(first));
		}

		/// <summary>The first day shown.</summary>
		private System.DateTime FirstShownDate
		{
			get
			{
				if (this.scrolledFirstDate.HasValue)
					return this.scrolledFirstDate.Value;
				// The week (or month) of the anchor date (today, or the last active day that was out of view), from the calendar's first day of the week.
				System.DateTime start = this is UltraWeekView ? this.anchorDate : new System.DateTime(this.anchorDate.Year, this.anchorDate.Month, 1);
				System.DateTime first = this.CalendarInfo.GetDateForFirstDayOfWeek(start);
				// Where the weeks shown from the month's first leave the anchor date out, its week is first.
				return this.anchorDate < first.AddDays(7 * this.WeeksShown) ? first : this.CalendarInfo.GetDateForFirstDayOfWeek(this.anchorDate);
			}
		}

		private System.DateTime anchorDate = System.DateTime.Today;

		/// <summary>An active day out of view brings its week (or month) into view; the weeks start on the calendar's first day of the week.</summary>
		protected override void OnCalendarViewChanged()
		{
			if (this.scrolledFirstDate.HasValue)
				this.scrolledFirstDate = this.CalendarInfo.GetDateForFirstDayOfWeek(this.scrolledFirstDate.Value);
			Day active = this.CalendarInfo.ActiveDay;
			System.DateTime first = this.FirstShownDate;
			if (active != null && (active.Date < first || active.Date >= first.AddDays(7 * this.WeeksShown)))
			{
				this.anchorDate = active.Date;
				this.scrolledFirstDate = null;
			}
			base.OnCalendarViewChanged();
		}

		/// <summary>The date of the day under the point (midnight; null outside the days), so that a drag moves appointments by days.</summary>
		public override System.DateTime? DateTimeFromPoint(System.Drawing.Point point)
		{
			Day day = this.GetDayFromPoint(point.X, point.Y);
			return day == null ? (System.DateTime?)null : day.Date;
		}

		/// <summary>A click on a day (not on an appointment nor its more-items indicator, which lists its activities) makes it the calendar's active and selected day and takes the focus. A click in an
		/// owner's area makes that owner the active one where MaximumOwnersInView is set (where it is not, an active owner would show alone); one on an
		/// owner button brings the previous or next owner into view.</summary>
		protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDown(e);
			this.Focus();
			// A click on an owner button moves the owners in view by one.
			int step = e.Button == System.Windows.Forms.MouseButtons.Left ? this.OwnerStepAt(e.Location) : 0;
			if (step != 0)
			{
				this.firstOwnerInView += step;
				this.Invalidate();
				return;
			}
			Owner owner = e.Button == System.Windows.Forms.MouseButtons.Left && this.MaximumOwnersInView > 0 ? this.OwnerFromPoint(e.Location) : null;
			if (owner != null)
				this.ActiveOwner = owner;
			Day day = e.Button == System.Windows.Forms.MouseButtons.Left && !this.InAppointmentGesture ? this.GetDayFromPoint(e.X, e.Y) : null;
			if (day == null || this.ShowMoreItems(e.Location))
				return;
			this.CalendarInfo.SelectedDateRanges.Clear();
			this.CalendarInfo.GetDay(day.Date, true).Selected = true;
			this.CalendarInfo.ActivateDay(day.Date);
			// A click on a note selects it (Ctrl adds it); a click elsewhere drops the selected notes.
			Note note = this.GetNoteFromPoint(e.X, e.Y);
			SelectedNotesCollection notes = this.CalendarInfo.SelectedNotes;
			if ((System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Control) == 0 && !(note != null && notes.Count == 1 && notes[0] == note))
				notes.Clear();
			if (note != null)
				notes.Add(note);
			this.Invalidate();
			// Under touch metrics a drag (a swipe) up or down scrolls the weeks.
			if (Infragistics.Win.Touch.UltraTouchProvider.IsTouchEnabled(this))
			{
				this.panFromY = e.Y;
				this.panFromDate = this.FirstShownDate;
			}
		}

		private int panFromY = -1;
		private System.DateTime panFromDate;

		protected override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (this.panFromY >= 0 && e.Button == System.Windows.Forms.MouseButtons.Left)
				this.ScrollDayIntoView(this.panFromDate.AddDays(7 * ((this.panFromY - e.Y) / this.CellSize.Height)), true);
		}

		protected override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseUp(e);
			this.panFromY = -1;
		}

		/// <summary>A double click on an appointment opens its dialog; on a day elsewhere, the dialog of a new all-day appointment of that day (and the owner there).</summary>
		protected override void OnMouseDoubleClick(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			object activity = e.Button == System.Windows.Forms.MouseButtons.Left ? this.GetActivityFromPoint(e.X, e.Y) : null;
			Appointment appointment = activity as Appointment;
			Day day = e.Button == System.Windows.Forms.MouseButtons.Left && activity == null ? this.GetDayFromPoint(e.X, e.Y) : null;
			if (day != null)
			{
				appointment = new Appointment(day.Date, day.Date.AddDays(1)) { AllDayEvent = this.CalendarInfo.AllowAllDayEvents };
				Owner owner = this.OwnerFromPoint(e.Location);
				if (owner != null)
					appointment.Owner = owner;
			}
			if (appointment == null)
				return;
			this.CalendarInfo.DisplayAppointmentDialog(appointment);
			this.Invalidate();
		}

		/// <summary>The wheel scrolls a week a notch.</summary>
		protected override void OnMouseWheel(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			this.ScrollDayIntoView(this.FirstShownDate.AddDays(-7 * System.Math.Sign(e.Delta)), true);
		}

		/// <summary>The arrow keys reach the view's key mappings.</summary>
		protected override bool IsInputKey(System.Windows.Forms.Keys keyData)
		{
			System.Windows.Forms.Keys key = keyData & System.Windows.Forms.Keys.KeyCode;
			return key == System.Windows.Forms.Keys.Left || key == System.Windows.Forms.Keys.Right || key == System.Windows.Forms.Keys.Up || key == System.Windows.Forms.Keys.Down || base.IsInputKey(keyData);
		}

		/// <summary>A key performs the action of the first of the view's key mappings for it whose required states the view is in and whose disallowed states it is not.</summary>
		protected override void OnKeyDown(System.Windows.Forms.KeyEventArgs e)
		{
			base.OnKeyDown(e);
			KeyActionMappingsBase mappings = this is UltraWeekView ? (KeyActionMappingsBase)((UltraWeekView)this).KeyActionMappings : this is UltraMonthViewSingle ? ((UltraMonthViewSingle)this).KeyActionMappings : null;
			if (mappings == null || e.Handled)
				return;
			long state = this.DayState;
			foreach (KeyActionMappingBase mapping in mappings)
				if (mapping.KeyCode == e.KeyCode && (state & mapping.StateRequired) == mapping.StateRequired && (state & mapping.StateDisallowed) == 0)
				{
					e.Handled = this.PerformDayAction(mapping.ActionCode.ToString(), e.Shift, e.Control);
					return;
				}
		}

		protected override Appointment AppointmentFromPoint(System.Drawing.Point point, out bool atEndEdge)
		{
			atEndEdge = false;
			return this.GetAppointmentFromPoint(point.X, point.Y);
		}

		/// <summary>The weeks shown: a week view's one, a month view's VisibleWeeks (six where it is not set).</summary>
		private int WeeksShown
		{
			get { return this is UltraWeekView ? 1 : ((UltraMonthViewSingle)this).VisibleWeeks > 0 ? ((UltraMonthViewSingle)this).VisibleWeeks : 6; }
		}

		private System.Drawing.Size CellSize
		{
			get { return new System.Drawing.Size(System.Math.Max(1, (this.AreaWidth - this.WeekHeaderWidth) / 7), System.Math.Max(1, (this.ClientSize.Height - this.OwnerHeaderHeight - HeaderHeight) / this.WeeksShown)); }
		}

		/// <summary>The owners of the areas side by side: with OwnerDisplayStyle Separate, each visible owner has its own, at most MaximumOwnersInView
		/// where it is set (from the first in view, moved just so far that a newly active owner is in view); where it is not set, the active owner's
		/// alone where one is set. Otherwise one area (null) holds all owners' activities.</summary>
		private System.Collections.Generic.List<Owner> AreaOwners()
		{
			System.Collections.Generic.List<Owner> owners = new System.Collections.Generic.List<Owner>();
			int max = this.MaximumOwnersInView;
			if (this.OwnerDisplayStyle == OwnerDisplayStyle.Separate)
			{
				if (this.ActiveOwner != null && max <= 0)
					owners.Add(this.ActiveOwner);
				else
					owners.AddRange(this.CalendarInfo.VisibleOwners);
			}
			this.ownerCount = owners.Count;
			if (max > 0 && owners.Count > max)
			{
				int active = owners.IndexOf(this.ActiveOwner);
				if (active >= 0 && this.ActiveOwner != this.ownerBroughtIntoView)
				{
					this.firstOwnerInView = System.Math.Max(System.Math.Min(this.firstOwnerInView, active), active - max + 1);
					this.ownerBroughtIntoView = this.ActiveOwner;
				}
				this.firstOwnerInView = System.Math.Max(0, System.Math.Min(this.firstOwnerInView, owners.Count - max));
				owners = owners.GetRange(this.firstOwnerInView, max);
			}
			if (owners.Count == 0)
				owners.Add(null);
			return owners;
		}

		private int firstOwnerInView;

		/// <summary>The owner of the area being drawn or last hit (null: all owners).</summary>
		private Owner areaOwner;

		private int AreaWidth
		{
			get { return System.Math.Max(1, this.ClientSize.Width / this.AreaOwners().Count); }
		}

		/// <summary>The height of the owner's header over each area (none for one area of all owners; two lines under OwnerNavigationStyle TwoLine).</summary>
		private int OwnerHeaderHeight
		{
			get { return this.AreaOwners()[0] != null && this.ShowOwnerHeaderResolved ? HeaderHeight * (this.OwnerNavigationStyle == OwnerNavigationStyle.TwoLine ? 2 : 1) : 0; }
		}

		/// <summary>The owner of the area at the point (null where the owners are not shown separately).</summary>
		public override Owner OwnerFromPoint(System.Drawing.Point point)
		{
			int row, column;
			this.HitCell(point.X, point.Y, out row, out column);
			return this.areaOwner;
		}

		/// <summary>The text of the week's header, left of its days (null in this base: no week headers).</summary>
		internal virtual string WeekHeaderText(Week week)
		{
			return null;
		}

		private int WeekHeaderWidth
		{
			get { return this.WeekHeaderText(new Week(this.FirstShownDate)) == null ? 0 : Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 20); }
		}

		/// <summary>The row (-1 for the header row) and column at the point, or false outside the grid; the area's owner there is the one hit.</summary>
		private bool HitCell(int x, int y, out int row, out int column)
		{
			System.Drawing.Size cell = this.CellSize;
			System.Collections.Generic.List<Owner> owners = this.AreaOwners();
			int area = System.Math.Max(0, System.Math.Min(owners.Count - 1, x / this.AreaWidth));
			this.areaOwner = owners[area];
			x -= area * this.AreaWidth;
			y -= this.OwnerHeaderHeight;
			column = x < this.WeekHeaderWidth ? -1 : (x - this.WeekHeaderWidth) / cell.Width;
			row = y < HeaderHeight ? -1 : (y - HeaderHeight) / cell.Height;
			return y >= 0 && column >= 0 && column < 7 && row < this.WeeksShown;
		}

		/// <summary>The activities of the date as they are listed in its cell: holidays, appointments (on each logical day they cover), then notes;
		/// in an owner's area, only that owner's appointments and notes (else only the visible owners'); only the kinds ActivityDisplayStyle shows.</summary>
		private System.Collections.Generic.List<object> GetActivities(System.DateTime date)
		{
			System.Collections.Generic.List<object> activities = new System.Collections.Generic.List<object>();
			UltraCalendarInfo info = this.CalendarInfo;
			Owner only = this.areaOwner;
			ActivityDisplayStyleEnum shown = this.activityDisplayStyle;
			if ((shown & ActivityDisplayStyleEnum.Holidays) != 0)
				foreach (Holiday holiday in info.Holidays)
					if (holiday.StartDate.Date <= date && date <= holiday.EndDate.Date)
						activities.Add(holiday);
			if ((shown & ActivityDisplayStyleEnum.Appointments) != 0)
				foreach (Appointment appointment in info.GetAppointmentsOfDay(date))
					if (only == null ? ShownOwner(appointment.Owner) : appointment.OwnerKey == only.Key)
						activities.Add(appointment);
			if ((shown & ActivityDisplayStyleEnum.Notes) != 0)
				foreach (Note note in info.Notes)
					if (note.Date.Date == date && (only == null ? ShownOwner(note.Owner) : note.Owner == only))
						activities.Add(note);
			return activities;
		}

		/// <summary>Whether an activity of the owner shows where all owners share one area: a hidden owner's does not.</summary>
		private static bool ShownOwner(Owner owner)
		{
			return owner == null || owner.Visible;
		}

		/// <summary>The activity listed at the point, or null (also on the lines a cell leaves out and on its more-items indicator).</summary>
		private object GetActivityFromPoint(int x, int y)
		{
			int row, column;
			if (!this.HitCell(x, y, out row, out column) || row < 0)
				return null;
			int line = (y - this.OwnerHeaderHeight - HeaderHeight - row * this.CellSize.Height) / LineHeight - 1;
			System.Collections.Generic.List<object> activities = this.GetActivities(this.FirstShownDate.AddDays(row * 7 + column));
			return line >= 0 && line < System.Math.Min(activities.Count, this.LinesShown) && this.MoreItemsAt(x, y) == null ? activities[line] : null;
		}

		public Appointment GetAppointmentFromPoint(int x, int y)
		{
			return this.GetActivityFromPoint(x, y) as Appointment;
		}

		public Holiday GetHolidayFromPoint(int x, int y)
		{
			return this.GetActivityFromPoint(x, y) as Holiday;
		}

		public Note GetNoteFromPoint(int x, int y)
		{
			return this.GetActivityFromPoint(x, y) as Note;
		}

		public Day GetDayFromPoint(int x, int y)
		{
			int row, column;
			return this.HitCell(x, y, out row, out column) && row >= 0 ? new Day(this.FirstShownDate.AddDays(row * 7 + column)) : null;
		}

		public Week GetWeekFromPoint(int x, int y)
		{
			int row, column;
			return this.HitCell(x, y, out row, out column) && row >= 0 ? new Week(this.FirstShownDate.AddDays(row * 7)) : null;
		}

		/// <summary>The day of the week of the header at the point, or null.</summary>
		public DayOfWeek GetDayOfWeekFromPoint(int x, int y)
		{
			int row, column;
			return this.HitCell(x, y, out row, out column) && row < 0 ? new DayOfWeek(this.FirstShownDate.AddDays(column).DayOfWeek) : null;
		}

		/// <summary>Draws each owner's area (one for all where they are not shown separately), under its owner's header.</summary>
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
			base.OnPaint(e);
			System.Collections.Generic.List<Owner> owners = this.AreaOwners();
			int width = this.AreaWidth, ownerHeader = this.OwnerHeaderHeight;
			for (int area = 0; area < owners.Count; area++)
			{
				this.areaOwner = owners[area];
				System.Drawing.Drawing2D.GraphicsState state = e.Graphics.Save();
				// Only within the region being repainted: text outside it would be drawn again over itself.
				e.Graphics.IntersectClip(new System.Drawing.Rectangle(area * width, 0, width, this.ClientSize.Height));
				e.Graphics.TranslateTransform(area * width, 0);
				if (ownerHeader > 0)
				{
					System.Drawing.Rectangle header = new System.Drawing.Rectangle(0, 0, width, HeaderHeight);
					e.Graphics.FillRectangle(System.Drawing.SystemBrushes.Control, 0, 0, width, ownerHeader);
					e.Graphics.DrawRectangle(System.Drawing.SystemPens.ControlDark, 0, 0, width - 1, ownerHeader - 1);
					System.Windows.Forms.TextRenderer.DrawText(e.Graphics, string.IsNullOrEmpty(this.areaOwner.Name) ? this.areaOwner.Key : this.areaOwner.Name, this.Font, header, this.ForeColor, System.Windows.Forms.TextFormatFlags.HorizontalCenter | System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.EndEllipsis);
					e.Graphics.TranslateTransform(0, ownerHeader);
				}
				this.PaintArea(e.Graphics);
				e.Graphics.Restore(state);
			}
			if (ownerHeader > 0)
				this.PaintOwnerButtons(e.Graphics, owners.Count);
		}

		/// <summary>Draws the day-of-week headers and the weeks of the area of the owner being drawn, from its top left.</summary>
		private void PaintArea(System.Drawing.Graphics g)
		{
			System.Drawing.Size cell = this.CellSize;
			System.Windows.Forms.TextFormatFlags flags = System.Windows.Forms.TextFormatFlags.Left | System.Windows.Forms.TextFormatFlags.SingleLine | System.Windows.Forms.TextFormatFlags.EndEllipsis;
			UltraCalendarLook look = this.CalendarLook;
			int left = this.WeekHeaderWidth;
			// The control's own appearance (its back colour, background picture) under the days.
			this.FillWith(g, this.ClientRectangle, this.Appearance);
			for (int column = 0; column < 7; column++)
			{
				System.Drawing.Rectangle header = new System.Drawing.Rectangle(left + column * cell.Width, 0, cell.Width, HeaderHeight);
				Appearance[] headerAppearances = { look.DayOfWeekHeaderAppearance, look.DaysOfWeekLook[this.FirstShownDate.AddDays(column).DayOfWeek].HeaderAppearance };
				System.Drawing.Color headerFore = UltraCalendarLook.ForeColorOf(headerAppearances);
				g.FillRectangle(System.Drawing.SystemBrushes.Control, header);
				foreach (Appearance appearance in headerAppearances)
					this.FillWith(g, header, appearance);
				System.Windows.Forms.TextRenderer.DrawText(g, this.FirstShownDate.AddDays(column).DayOfWeek.ToString(), this.Font, header, headerFore.IsEmpty ? this.ForeColor : headerFore, flags | System.Windows.Forms.TextFormatFlags.VerticalCenter);
			}
			for (int row = 0; row < this.WeeksShown; row++)
			{
				// Each week's header (where shown) reads up its strip left of the days, in the look's week header appearance and the week's.
				Week week = new Week(this.FirstShownDate.AddDays(row * 7));
				if (left > 0)
				{
					System.Drawing.Rectangle strip = new System.Drawing.Rectangle(0, HeaderHeight + row * cell.Height, left, cell.Height);
					Appearance[] stripAppearances = { look.WeekHeaderAppearance, look.WeeksOfYearLook[week.WeekNumber].HeaderAppearance, look.GetWeekLook(week.WeekNumber, week.Year.YearNumber).HeaderAppearance };
					System.Drawing.Color stripFore = UltraCalendarLook.ForeColorOf(stripAppearances);
					g.FillRectangle(System.Drawing.SystemBrushes.Control, strip);
					foreach (Appearance appearance in stripAppearances)
						this.FillWith(g, strip, appearance);
					g.DrawRectangle(System.Drawing.SystemPens.ControlDark, strip.X, strip.Y, strip.Width - 1, strip.Height - 1);
					System.Drawing.Drawing2D.GraphicsState state = g.Save();
					g.TranslateTransform(strip.Left, strip.Bottom);
					g.RotateTransform(-90);
					using (System.Drawing.StringFormat format = new System.Drawing.StringFormat { Alignment = System.Drawing.StringAlignment.Center, LineAlignment = System.Drawing.StringAlignment.Center, Trimming = System.Drawing.StringTrimming.EllipsisCharacter })
					using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush(stripFore.IsEmpty ? this.ForeColor : stripFore))
						g.DrawString(this.WeekHeaderText(week), this.Font, brush, new System.Drawing.RectangleF(0, 0, strip.Height, strip.Width), format);
					g.Restore(state);
				}
				for (int column = 0; column < 7; column++)
				{
					System.DateTime date = this.FirstShownDate.AddDays(row * 7 + column);
					System.Drawing.Rectangle bounds = new System.Drawing.Rectangle(left + column * cell.Width, HeaderHeight + row * cell.Height, cell.Width, cell.Height);
					// The day's element and its day number's are offered to the draw filter first; the colours it sets fill them and draw their text.
					UIElement day = this is UltraWeekView ? (UIElement)new WeekView.DayUIElement(null, date) { Rect = bounds } : new MonthViewSingle.DayUIElement(null, date) { Rect = bounds };
					UIElement number = this is UltraWeekView ? (UIElement)new WeekView.DayNumberUIElement(day) : new MonthViewSingle.DayNumberUIElement(day);
					number.Rect = new System.Drawing.Rectangle(bounds.X + 1, bounds.Y + 1, bounds.Width - 2, LineHeight - 1);
					AppearanceData dayLook = new AppearanceData(), numberLook = new AppearanceData();
					if (this.FilterDraw(day, g, DrawPhase.BeforeDrawElement, ref dayLook))
						continue;
					// The looks' day appearances, the general first (in the month view every second month's from the current one takes the alternate month's, then today's, a day with activity's and the active day's over them),
					// then the draw filter's colour; the last fore colour set draws the day number.
					DayLook dateLook = look.GetDayLook(date, true);
					System.Collections.Generic.List<object> activities = this.GetActivities(date);
					bool active = this.CalendarInfo.ActiveDay != null && this.CalendarInfo.ActiveDay.Date == date;
					bool daySelected = active || System.Linq.Enumerable.Any(this.CalendarInfo.SelectedDateRanges, range => range.StartDate <= date && date <= range.EndDate);
					System.Collections.Generic.List<AppearanceBase> dayAppearances = new System.Collections.Generic.List<AppearanceBase>(look.DayAppearances(date, week));
					if (this is UltraMonthViewSingle && UltraMonthViewMulti.IsAlternateToCurrentMonth(date))
						dayAppearances.Add(look.AlternateMonthDayAppearance);
					if (date == System.DateTime.Today)
						dayAppearances.Add(look.TodayAppearance);
					if (activities.Count > 0)
						dayAppearances.Add(look.DayWithActivityAppearance);
					if (active)
						dayAppearances.Add(look.ActiveDayAppearance);
					foreach (AppearanceBase appearance in dayAppearances)
						this.FillWith(g, bounds, appearance as Appearance);
					dayAppearances.Add(look.DayHeaderAppearance);
					dayAppearances.Add(dateLook.HeaderAppearance);
					System.Drawing.Color numberFore = UltraCalendarLook.ForeColorOf(dayAppearances);
					this.FillLook(g, bounds, dayLook);
					g.DrawRectangle(System.Drawing.SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
					bool numberDrawn = this.FilterDraw(number, g, DrawPhase.BeforeDrawElement, ref numberLook);
					this.FillWith(g, number.Rect, look.DayHeaderAppearance);
					this.FillWith(g, number.Rect, dateLook.HeaderAppearance);
					this.FillLook(g, number.Rect, numberLook);
					// The calendar's active and selected days show their date lines highlighted.
					if (daySelected)
						g.FillRectangle(System.Drawing.SystemBrushes.Highlight, bounds.X + 1, bounds.Y + 1, bounds.Width - 2, LineHeight - 1);
					if (!numberDrawn)
						System.Windows.Forms.TextRenderer.DrawText(g, date.ToString("d"), this.Font, new System.Drawing.Rectangle(bounds.X + 2, bounds.Y, bounds.Width - 4, LineHeight), daySelected ? System.Drawing.SystemColors.HighlightText : !numberLook.ForeColor.IsEmpty ? numberLook.ForeColor : numberFore.IsEmpty ? this.ForeColor : numberFore, flags);
					for (int i = 0; i < activities.Count; i++)
					{
						object activity = activities[i];
						string text = ActivityText(activity);
						System.Drawing.Rectangle line = new System.Drawing.Rectangle(bounds.X + 4, bounds.Y + (i + 1) * LineHeight, bounds.Width - 6, LineHeight);
						if (line.Bottom > bounds.Bottom)
							break;
						// Each activity line takes the look's appearance for its kind (the selected one's where it is selected) and a selected one is framed.
						bool selected = activity is Appointment ? this.CalendarInfo.SelectedAppointments.Contains((Appointment)activity) : activity is Note && System.Linq.Enumerable.Contains(this.CalendarInfo.SelectedNotes, (Note)activity);
						// The text takes the last fore colour these appearances set (else the day's colour).
						Appearance[] lineAppearances = { activity is Holiday ? look.HolidayAppearance : activity is Appointment ? (selected ? look.SelectedAppointmentAppearance : look.AppointmentAppearance) : (selected ? look.SelectedNoteAppearance : look.NoteAppearance),
							activity is Holiday ? ((Holiday)activity).Appearance : activity is Appointment ? ((Appointment)activity).Appearance : ((Note)activity).Appearance };
						foreach (Appearance appearance in lineAppearances)
							this.FillWith(g, line, appearance);
						if (selected)
							g.DrawRectangle(System.Drawing.SystemPens.Highlight, line.X, line.Y, line.Width - 1, line.Height - 1);
						System.Drawing.Color lineFore = UltraCalendarLook.ForeColorOf(lineAppearances);
						System.Windows.Forms.TextRenderer.DrawText(g, text, this.Font, line, !lineFore.IsEmpty ? lineFore : dayLook.ForeColor.IsEmpty ? this.ForeColor : dayLook.ForeColor, flags);
					}
					this.DrawMoreItems(g, bounds, activities.Count);
				}
			}
		}
	}
}
