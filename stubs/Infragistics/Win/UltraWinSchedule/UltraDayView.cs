// Stand-in for the vendor control library (not its code): the day view schedule control, keeping its settings.
namespace Infragistics.Win.UltraWinSchedule
{
	/// <summary>
	/// The stand-in's InViewColumns holds no columns (InViewColumnCount counts the columns in view); a "Resolved" setting is the one set,
	/// with Default counting as True.
	/// </summary>
	public partial class UltraDayView : ControlWithActivityBase, Infragistics.Shared.ISelectionManager
	{
		public Infragistics.Win.Appearance TimeSlotDescriptorAppearance { get; } = new Infragistics.Win.Appearance();
		public UIElementBorderStyle BorderStyle { get; set; }
		/// <summary>Whether the view shows the calendar's AlternateSelectedDateRanges as its days instead of its SelectedDateRanges.</summary>
		public bool UseAlternateSelectedDateRanges { get; set; }

		private Infragistics.Win.Appearance appearance;

		public Infragistics.Win.Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Infragistics.Win.Appearance()); }
			set { this.appearance = value; }
		}

		public void ResetAppearance()
		{
			this.appearance = null;
			this.Invalidate();
		}
		public Infragistics.Win.Appearance WorkingHourTimeSlotAppearance { get; } = new Infragistics.Win.Appearance();
		public Infragistics.Win.Appearance NonWorkingHourTimeSlotAppearance { get; } = new Infragistics.Win.Appearance();
		public Infragistics.Win.Appearance SelectedTimeSlotAppearance { get; } = new Infragistics.Win.Appearance();
		public TimeSlot GetTimeSlotFromTime(System.DateTime time) { /* the slot holding the time of day */ foreach (TimeSlot slot in this.TimeSlots) if (time.TimeOfDay >= slot.StartTime - System.DateTime.MinValue && time.TimeOfDay < slot.EndTime.AddMinutes(1) - System.DateTime.MinValue) return slot; return null; }
		private readonly InViewColumnsCollection inViewColumns = new InViewColumnsCollection();

		private AllDayEventAreaScrolling allDayEventAreaScrolling;
		private int allDayEventAreaPreferredMaxHeight;

		/// <summary>How the all-day event area scrolls events that don't fit: None (they are cut off), scroll buttons, or a scroll bar.</summary>
		public AllDayEventAreaScrolling AllDayEventAreaScrolling
		{
			get { return this.allDayEventAreaScrolling; }
			set { this.allDayEventAreaScrolling = value; this.allDayScroll = 0; this.Invalidate(); }
		}

		/// <summary>The height the all-day event area grows to at most (0: a third of the control).</summary>
		public int AllDayEventAreaPreferredMaxHeight
		{
			get { return this.allDayEventAreaPreferredMaxHeight; }
			set { this.allDayEventAreaPreferredMaxHeight = value; this.Invalidate(); }
		}

		// An all-day event's line and the all-day area's scroll buttons (half as large again under touch metrics).
		private int AllDayLineHeight { get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 18); } }
		private int ScrollWidth { get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 16); } }
		private int allDayScroll;
		private System.Windows.Forms.VScrollBar allDayScrollBar;

		/// <summary>The all-day events of the day in the owner's column.</summary>
		private System.Collections.Generic.List<Appointment> AllDayEvents(System.DateTime day, string key)
		{
			System.Collections.Generic.List<Appointment> events = new System.Collections.Generic.List<Appointment>();
			foreach (Appointment appointment in this.CalendarInfo.GetShownAppointments(day, day.AddDays(1)))
				if (appointment.AllDayEvent && (appointment.OwnerKey ?? string.Empty) == key && appointment.StartDateTime < day.AddDays(1) && appointment.EndDateTime > day)
					events.Add(appointment);
			return events;
		}

		/// <summary>The all-day events shown in the all-day event area, each with its box: a line each in its day's and owner's column, from the scrolled line on.</summary>
		private System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> AllDayLayout()
		{
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> layout = new System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>>();
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> columns = this.Columns();
			int width = System.Math.Max(1, (this.SlotsRight - DescriptorWidth) / System.Math.Max(1, columns.Count)), area = this.AllDayAreaHeight;
			for (int column = 0; column < columns.Count; column++)
			{
				System.Collections.Generic.List<Appointment> events = this.AllDayEvents(columns[column].Key.Date, columns[column].Value.Key);
				for (int i = this.allDayScroll; i < events.Count && (i - this.allDayScroll) * AllDayLineHeight < area; i++)
					layout.Add(new System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>(events[i],
						new System.Drawing.Rectangle(DescriptorWidth + column * width + 2, HeaderHeight + 1 + (i - this.allDayScroll) * AllDayLineHeight, width - 5, AllDayLineHeight - 2)));
			}
			return layout;
		}

		/// <summary>The most all-day events a column has.</summary>
		private int AllDayLines
		{
			get
			{
				int lines = 0;
				foreach (VisibleDay day in this.VisibleDays)
					foreach (Owner owner in this.ShownOwners())
						lines = System.Math.Max(lines, this.AllDayEvents(day.Date, owner.Key).Count);
				return lines;
			}
		}

		/// <summary>The all-day event area's height: its lines, at most the preferred maximum height.</summary>
		private int AllDayAreaHeight
		{
			get
			{
				int lines = this.AllDayLines;
				if (lines == 0)
					return 0;
				int max = this.allDayEventAreaPreferredMaxHeight > 0 ? this.allDayEventAreaPreferredMaxHeight : this.ClientSize.Height / 3;
				return System.Math.Min(lines * AllDayLineHeight + 2, System.Math.Max(max, AllDayLineHeight + 2));
			}
		}

		/// <summary>Whether all-day events are cut off by the area's height and the area scrolls (by buttons or a scroll bar).</summary>
		private bool AllDayScrolls(out bool bar)
		{
			bar = this.allDayEventAreaScrolling == AllDayEventAreaScrolling.ScrollBars || this.allDayEventAreaScrolling == AllDayEventAreaScrolling.ScrollButtonsAndScrollBars || this.allDayEventAreaScrolling == AllDayEventAreaScrolling.VerticalAndHorizontal;
			int lines = this.AllDayLines;
			return this.allDayEventAreaScrolling != AllDayEventAreaScrolling.None && lines > 0 && lines * AllDayLineHeight + 2 > this.AllDayAreaHeight;
		}

		/// <summary>The top of the time slots, below the day headers and the all-day event area.</summary>
		private int SlotsTop
		{
			get { return HeaderHeight + this.AllDayAreaHeight; }
		}

		/// <summary>The scroll bar (or buttons) of the all-day event area are shown where its events don't fit.</summary>
		private void ArrangeAllDayScrolling()
		{
			bool bar;
			bool scrolls = this.AllDayScrolls(out bar);
			int lines = this.AllDayLines, shown = System.Math.Max(1, (this.AllDayAreaHeight - 2) / AllDayLineHeight);
			this.allDayScroll = scrolls ? System.Math.Max(0, System.Math.Min(this.allDayScroll, lines - shown)) : 0;
			if (scrolls && bar && this.allDayScrollBar == null)
			{
				this.allDayScrollBar = new System.Windows.Forms.VScrollBar();
				this.allDayScrollBar.ValueChanged += (sender, e) =>
				{
					if (this.arrangingAllDayScrollBar)
						return;
					this.allDayScroll = System.Math.Max(0, this.allDayScrollBar.Value);
					this.Invalidate();
				};
				this.Controls.Add(this.allDayScrollBar);
			}
			if (this.allDayScrollBar == null)
				return;
			// This runs while the view paints: only what changed is set, and the bar's own changes made here start no new paint.
			this.arrangingAllDayScrollBar = true;
			try
			{
				if (this.allDayScrollBar.Visible != (scrolls && bar))
					this.allDayScrollBar.Visible = scrolls && bar;
				if (!(scrolls && bar))
					return;
				SetScrollBar(this.allDayScrollBar, new System.Drawing.Rectangle(this.ClientSize.Width - ScrollWidth, HeaderHeight, ScrollWidth, this.AllDayAreaHeight),
					lines - 1, System.Math.Min(shown, lines), System.Math.Min(this.allDayScroll, lines - 1));
			}
			finally
			{
				this.arrangingAllDayScrollBar = false;
			}
		}

		/// <summary>Sets the bar's bounds, range and value, each only where it differs (the bars are arranged while the view paints).</summary>
		private static void SetScrollBar(System.Windows.Forms.ScrollBar bar, System.Drawing.Rectangle bounds, int maximum, int page, int value)
		{
			if (bar.Bounds != bounds)
				bar.Bounds = bounds;
			if (bar.Maximum != maximum)
				bar.Maximum = maximum;
			if (bar.LargeChange != page)
				bar.LargeChange = page;
			if (bar.Value != value)
				bar.Value = value;
		}

		private bool arrangingAllDayScrollBar;

		private int updateLevel;

		/// <summary>Holds back painting until the matching EndUpdate.</summary>
		public override void BeginUpdate()
		{
			this.updateLevel++;
		}

		public override void EndUpdate()
		{
			if (this.updateLevel > 0 && --this.updateLevel == 0)
				this.Invalidate();
		}

		/// <summary>Brings the column of the date and owner into view: the view lays every column of its days side by side,
		/// so a date not among them becomes the selected day.</summary>
		public void EnsureColumnInView(System.DateTime date, Owner owner, bool scrollToTop)
		{
			foreach (VisibleDay day in this.VisibleDays)
				if (day.Date == date.Date)
				{
					this.ScrollColumnIntoView(date, owner);
					return;
				}
			this.CalendarInfo.SelectedDateRanges.Clear();
			this.CalendarInfo.SelectedDateRanges.Add(date);
			this.Invalidate();
		}

		/// <summary>Scrolls the slots, where the one holding the time is out of view, so that it shows: at the top when scrollToTop is set, else at the nearer edge.</summary>
		public void EnsureTimeSlotVisible(System.DateTime time, bool scrollToTop)
		{
			System.TimeSpan fromDayStart = time.TimeOfDay - this.TimeSlots.Offset;
			if (fromDayStart < System.TimeSpan.Zero)
				fromDayStart += System.TimeSpan.FromDays(1);
			else if (fromDayStart >= System.TimeSpan.FromDays(1))
				fromDayStart -= System.TimeSpan.FromDays(1);
			int index = (int)(fromDayStart.TotalMinutes / (int)this.timeSlotInterval), top = this.TopSlotIndex;
			if (index >= this.TimeSlots.Count || (index >= top && index < top + this.ShownSlots))
				return;
			if (scrollToTop || index < top)
				this.ScrollToSlot(index);
			else if (index >= top + this.ShownSlots)
				this.ScrollToSlot(index - this.ShownSlots + 1);
		}
		public bool AutoAppointmentCreate { get; set; } = true;
		public string CurrentTimeZoneLabel { get; set; }
		public string AdditionalTimeZoneLabel { get; set; }
		private bool additionalTimeZoneVisible;

		/// <summary>Whether a second time column, the additional time zone's (UTC: the stand-in is given no other zone), stands left of the
		/// current zone's; a change draws the view again.</summary>
		public bool AdditionalTimeZoneVisible
		{
			get { return this.additionalTimeZoneVisible; }
			set { this.additionalTimeZoneVisible = value; this.Invalidate(); }
		}
		public TimeSlotDescriptorLabelStyle TimeSlotDescriptorLabelStyle { get; set; }

		/// <summary>The day's time slots.</summary>
		private DayView.UltraDayViewUIElement element;

		/// <summary>The element covering the control.</summary>
		public DayView.UltraDayViewUIElement UIElement
		{
			get
			{
				if (this.element == null)
					this.element = new DayView.UltraDayViewUIElement(this);
				this.element.Rect = this.ClientRectangle;
				return this.element;
			}
		}

		private TimeSlotsCollection timeSlots;

		/// <summary>The slots of the calendar's logical day (made again when the calendar's logical day changes).</summary>
		public TimeSlotsCollection TimeSlots
		{
			get
			{
				if (this.timeSlots != null && (this.timeSlots.Offset != this.CalendarInfo.LogicalDayOffset || this.timeSlots.Duration != this.CalendarInfo.LogicalDayDuration))
					this.timeSlots = null;
				return this.timeSlots ?? (this.timeSlots = new TimeSlotsCollection(this));
			}
		}

		/// <summary>Where the slot begins, from its day's midnight (past a day for a logical day's slot after the next midnight, negative before it).</summary>
		private System.TimeSpan SlotStart(int slot)
		{
			return this.TimeSlots[slot].FromMidnight;
		}

		/// <summary>The slot shown at the top (the stand-in keeps it).</summary>
		public TimeSlot FirstVisibleTimeSlot { get; set; }

		public bool AllowColumnResizingResolved
		{
			get { return this.AllowColumnResizing != DefaultableBoolean.False; }
		}

		public bool ShowOwnerHeaderResolved
		{
			get { return this.ShowOwnerHeader != DefaultableBoolean.False; }
		}

		public int MaximumVisibleDaysResolved
		{
			get { return this.MaximumVisibleDays; }
		}

		public InViewColumnsCollection InViewColumns
		{
			get { return this.inViewColumns; }
		}

		/// <summary>The columns in view (the days and owners shown side by side, without those scrolled out).</summary>
		public int InViewColumnCount
		{
			get { return this.Columns().Count; }
		}

		/// <summary>The owner groups (grouped by date: the dates) among the columns in view.</summary>
		public int InViewGroupCount
		{
			get
			{
				System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> columns = this.Columns();
				int groups = 0;
				for (int column = 0; column < columns.Count; column++)
					if (column == 0 || !this.SameGroup(columns[column], columns[column - 1]))
						groups++;
				return groups;
			}
		}

		/// <summary>All the columns of the days and owners shown, in view or scrolled out.</summary>
		public int LogicalColumnCount
		{
			get { return this.AllColumns().Count; }
		}

		private TimeSlotInterval timeSlotInterval = TimeSlotInterval.ThirtyMinutes;

		/// <summary>The length of the time slots (the slots are made again for a new length).</summary>
		public TimeSlotInterval TimeSlotInterval
		{
			get { return this.timeSlotInterval; }
			set
			{
				if (value == this.timeSlotInterval)
					return;
				this.timeSlotInterval = value;
				this.timeSlots = null;
				this.selectionAnchor = null;
				this.Invalidate();
			}
		}

		public DefaultableBoolean ShowClickToAddIndicator { get; set; }
		public DefaultableBoolean CurrentTimeIndicatorVisible { get; set; }
		private string dayTextFormat;

		/// <summary>The format of the dates in the day headers (a change redraws them).</summary>
		public string DayTextFormat
		{
			get { return this.dayTextFormat; }
			set { this.dayTextFormat = value; this.Invalidate(); }
		}

		public event AfterTimeSlotSelectionChangedEventHandler AfterTimeSlotSelectionChanged;

		private readonly System.Collections.Generic.Dictionary<System.DateTime, VisibleDay> visibleDays = new System.Collections.Generic.Dictionary<System.DateTime, VisibleDay>();

		/// <summary>The days shown: those of the calendar's selected (or, with UseAlternateSelectedDateRanges, alternate selected) date ranges (today when none is selected).</summary>
		public VisibleDaysCollection VisibleDays
		{
			get
			{
				VisibleDaysCollection days = new VisibleDaysCollection();
				// At most MaximumVisibleDays of them where that is set.
				foreach (DateRange range in this.UseAlternateSelectedDateRanges ? this.CalendarInfo.AlternateSelectedDateRanges : this.CalendarInfo.SelectedDateRanges)
					for (System.DateTime date = range.StartDate.Date; date <= range.EndDate.Date && (this.maximumVisibleDays <= 0 || days.Count < this.maximumVisibleDays); date = date.AddDays(1))
						days.Add(this.VisibleDayOf(date));
				if (days.Count == 0)
					days.Add(this.VisibleDayOf(System.DateTime.Today));
				return days;
			}
		}

		private VisibleDay VisibleDayOf(System.DateTime date)
		{
			VisibleDay day;
			if (!this.visibleDays.TryGetValue(date.Date, out day))
				this.visibleDays[date.Date] = day = new VisibleDay(this, date);
			return day;
		}

		/// <summary>The whole days selected (selecting a day drops the time slot selection and the other way round).</summary>
		public VisibleDaysCollection SelectedVisibleDays { get; } = new VisibleDaysCollection();

		private System.DateTime? selectionAnchor;
		private System.DateTime selectionStart;
		private System.DateTime selectionEnd;

		/// <summary>The selected time slots' range, from the first slot's start to the last one's end (an empty range at the first visible day's start when none is selected).</summary>
		public DateTimeRange SelectedTimeSlotRange
		{
			get
			{
				if (this.selectionAnchor == null)
				{
					System.DateTime day = this.VisibleDays[0].Date;
					return new DateTimeRange(day, day);
				}
				return new DateTimeRange(this.selectionStart, this.selectionEnd.AddMinutes(-1));
			}
		}

		/// <summary>Selects the slots from the one holding the first time to the one holding the second, dropping a whole day selection, and raises AfterTimeSlotSelectionChanged.</summary>
		private void SelectTimeSlots(System.DateTime anchor, System.DateTime to)
		{
			System.TimeSpan length = System.TimeSpan.FromMinutes((int)this.timeSlotInterval);
			System.DateTime first = anchor <= to ? anchor : to;
			System.DateTime last = anchor <= to ? to : anchor;
			this.selectionAnchor = anchor;
			this.selectionStart = first.Date.AddTicks((first.TimeOfDay.Ticks / length.Ticks) * length.Ticks);
			this.selectionEnd = last.Date.AddTicks((last.TimeOfDay.Ticks / length.Ticks + 1) * length.Ticks);
			this.SelectedVisibleDays.Clear();
			this.Invalidate();
			if (this.AfterTimeSlotSelectionChanged != null)
				this.AfterTimeSlotSelectionChanged(this, System.EventArgs.Empty);
		}

		/// <summary>Selecting a visible day selects the whole day and drops the time slot selection; other items are not selected.</summary>
		bool Infragistics.Shared.ISelectionManager.SelectItem(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection)
		{
			VisibleDay day = item as VisibleDay;
			if (day == null)
				return false;
			if (clearExistingSelection)
				this.SelectedVisibleDays.Clear();
			if (!this.SelectedVisibleDays.Contains(day))
				this.SelectedVisibleDays.Add(day);
			this.selectionAnchor = null;
			this.Invalidate();
			return true;
		}

		// The rest of the selection manager: the stand-in's own selection does not go through these.
		bool Infragistics.Shared.ISelectionManager.ActivateItem(Infragistics.Shared.ISelectableItem item) { return true; }
		bool Infragistics.Shared.ISelectionManager.UnselectItem(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection) { return false; }
		bool Infragistics.Shared.ISelectionManager.SelectRange(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection) { return false; }
		bool Infragistics.Shared.ISelectionManager.UnselectRange(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection) { return false; }
		void Infragistics.Shared.ISelectionManager.SetPivotItem(Infragistics.Shared.ISelectableItem item, bool isRangeSelect) { }
		Infragistics.Shared.ISelectableItem Infragistics.Shared.ISelectionManager.GetPivotItem(Infragistics.Shared.ISelectableItem item) { return null; }
		void Infragistics.Shared.ISelectionManager.OnMouseUp(ref Infragistics.Win.MouseMessageInfo msginfo) { }
		bool Infragistics.Shared.ISelectionManager.IsMaxSelectedItemsExceeded(Infragistics.Shared.ISelectableItem item) { return false; }
		void Infragistics.Shared.ISelectionManager.ClearInitialSelection() { }
		void Infragistics.Shared.ISelectionManager.SetInitialSelection(Infragistics.Shared.ISelectableItem item) { }
		Infragistics.Shared.ISelectionStrategy Infragistics.Shared.ISelectionManager.GetSelectionStrategy(Infragistics.Shared.ISelectableItem item) { return null; }
		bool Infragistics.Shared.ISelectionManager.IsItemSelectableWithCurrentSelection(Infragistics.Shared.ISelectableItem item) { return true; }
		System.Windows.Forms.Control Infragistics.Shared.ISelectionManager.GetControl() { return this; }
		Infragistics.Shared.ISelectableItem Infragistics.Shared.ISelectionManager.ItemNearestPoint(System.Drawing.Point point, Infragistics.Shared.ISelectableItem item) { return null; }
		void Infragistics.Shared.ISelectionManager.DoDragScrollVertical(int timerInterval) { }
		void Infragistics.Shared.ISelectionManager.DoDragScrollHorizontal(int timerInterval) { }
		bool Infragistics.Shared.ISelectionManager.DoesDragNeedScrollVertical(System.Drawing.Point mouseLoc, ref int timerInterval) { return false; }
		bool Infragistics.Shared.ISelectionManager.DoesDragNeedScrollHorizontal(System.Drawing.Point mouseLoc, ref int timerInterval) { return false; }
		void Infragistics.Shared.ISelectionManager.EnterSnakingMode(Infragistics.Shared.ISelectableItem item) { }
		void Infragistics.Shared.ISelectionManager.TranslateItem(ref Infragistics.Shared.ISelectableItem item) { }
		bool Infragistics.Shared.ISelectionManager.OnDragStart(Infragistics.Shared.ISelectableItem item, System.Drawing.Point mousePosition) { return false; }
		void Infragistics.Shared.ISelectionManager.OnDragMove(ref Infragistics.Win.MouseMessageInfo msginfo) { }
		void Infragistics.Shared.ISelectionManager.OnDragEnd(bool cancelled) { }

		private const int TimeColumnWidth = 50;

		/// <summary>The width of the time columns left of the slots (two with the additional time zone).</summary>
		private int DescriptorWidth
		{
			get { return this.additionalTimeZoneVisible ? 2 * TimeColumnWidth : TimeColumnWidth; }
		}

		// A time slot's and the day headers' heights (half as high again under touch metrics).
		private int SlotHeight { get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 18); } }
		private int HeaderHeight { get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 20) * (this.GroupHeadingsShown ? 2 : 1); } }

		private System.Windows.Forms.VScrollBar slotScrollBar;
		private bool arrangingSlotScrollBar;

		/// <summary>The right edge of the columns: left of the slots' scroll bar while it shows.</summary>
		private int SlotsRight
		{
			get { return this.ClientSize.Width - (this.slotScrollBar != null && this.slotScrollBar.Visible ? this.slotScrollBar.Width : 0); }
		}

		/// <summary>How many slots show whole below the all-day area.</summary>
		private int ShownSlots
		{
			get { return System.Math.Max(1, (this.ClientSize.Height - this.GroupScrollHeight - this.SlotsTop) / this.SlotHeight); }
		}

		/// <summary>Scrolls the slots so that the slot of the index is the top one (kept within the slots).</summary>
		private void ScrollToSlot(int index)
		{
			index = System.Math.Max(0, System.Math.Min(index, this.TimeSlots.Count - this.ShownSlots));
			if (this.TimeSlots.Count == 0 || index == this.TopSlotIndex)
				return;
			this.FirstVisibleTimeSlot = this.TimeSlots[index];
			this.Invalidate();
		}

		/// <summary>A resize arranges the scroll bars at once (a shrunk view gets no paint) and redraws the view.</summary>
		protected override void OnResize(System.EventArgs e)
		{
			base.OnResize(e);
			this.ArrangeSlotScrolling();
			this.ArrangeGroupScrolling();
			this.ArrangeColumnScrolling();
			this.Invalidate();
		}

		/// <summary>While there are more slots than show, a scroll bar right of them moves them (set on resize and while the view paints: only what changed, and its own changes start no scroll).</summary>
		private void ArrangeSlotScrolling()
		{
			bool needed = this.TimeSlots.Count > this.ShownSlots;
			if (needed && this.slotScrollBar == null)
			{
				this.slotScrollBar = new System.Windows.Forms.VScrollBar();
				this.slotScrollBar.ValueChanged += (sender, e) =>
				{
					if (!this.arrangingSlotScrollBar)
						this.ScrollToSlot(this.slotScrollBar.Value);
				};
				this.Controls.Add(this.slotScrollBar);
			}
			if (this.slotScrollBar == null)
				return;
			this.arrangingSlotScrollBar = true;
			try
			{
				if (this.slotScrollBar.Visible != needed)
					this.slotScrollBar.Visible = needed;
				if (!needed)
					return;
				int width = Infragistics.Win.Touch.UltraTouchProvider.Scale(this, System.Windows.Forms.SystemInformation.VerticalScrollBarWidth);
				int maximum = this.TimeSlots.Count - 1;
				SetScrollBar(this.slotScrollBar, new System.Drawing.Rectangle(this.ClientSize.Width - width, this.SlotsTop, width, System.Math.Max(0, this.ClientSize.Height - this.GroupScrollHeight - this.SlotsTop)),
					maximum, this.ShownSlots, System.Math.Min(this.TopSlotIndex, maximum));
			}
			finally
			{
				this.arrangingSlotScrollBar = false;
			}
		}

		/// <summary>The wheel scrolls the slots three at a time.</summary>
		protected override void OnMouseWheel(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			this.ScrollToSlot(this.TopSlotIndex - System.Math.Sign(e.Delta) * 3);
		}

		/// <summary>The index of the slot drawn at the top: the first visible slot's, else the one at 7:00 (the first where that lies past the slots),
		/// at most the one from which the last slot shows at the bottom (0 where all slots fit).</summary>
		private int TopSlotIndex
		{
			get
			{
				int index = 0;
				System.TimeSpan top = this.FirstVisibleTimeSlot != null ? this.FirstVisibleTimeSlot.FromMidnight : System.TimeSpan.FromHours(7);
				while (index < this.TimeSlots.Count - 1 && this.TimeSlots[index].ToFromMidnight <= top)
					index++;
				// A top past the slots (another logical day's) shows them from the first.
				if (this.TimeSlots.Count > 0 && top >= this.TimeSlots[this.TimeSlots.Count - 1].ToFromMidnight)
					return 0;
				return System.Math.Min(index, System.Math.Max(0, this.TimeSlots.Count - this.ShownSlots));
			}
		}

		/// <summary>The owners whose slots are shown: the visible owners, the unassigned owner first where it is visible (it alone when none is visible);
		/// where PreferredInViewGroupCount is set, that many owner groups from the one the group scroll bar is at.</summary>
		private System.Collections.Generic.List<Owner> ShownOwners()
		{
			System.Collections.Generic.List<Owner> owners = new System.Collections.Generic.List<Owner>(this.CalendarInfo.VisibleOwners);
			if (owners.Count == 0)
				owners.Add(this.CalendarInfo.Owners.UnassignedOwner);
			int inView = this.GroupsInView(owners.Count);
			return owners.GetRange(System.Math.Max(0, System.Math.Min(this.firstGroup, owners.Count - inView)), inView);
		}

		private int firstGroup;
		private System.Windows.Forms.HScrollBar groupScrollBar;

		/// <summary>How many of the owner groups show at once: at most PreferredInViewGroupCount where it is set.</summary>
		private int GroupsInView(int groups)
		{
			return this.PreferredInViewGroupCount > 0 ? System.Math.Min(groups, this.PreferredInViewGroupCount) : groups;
		}

		/// <summary>The height of the group scroll bar under the columns (0 while all owner groups show).</summary>
		private int GroupScrollHeight
		{
			get
			{
				int groups = System.Math.Max(1, this.CalendarInfo.VisibleOwners.Count);
				return (this.GroupsInView(groups) < groups ? Infragistics.Win.Touch.UltraTouchProvider.Scale(this, System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight) : 0) + this.ColumnScrollHeight;
			}
		}

		/// <summary>While owner groups don't all show, a scroll bar under the columns moves them a group at a time (set while the view paints, like the slots' bar).</summary>
		private void ArrangeGroupScrolling()
		{
			int groups = System.Math.Max(1, this.CalendarInfo.VisibleOwners.Count), inView = this.GroupsInView(groups);
			bool needed = inView < groups;
			if (needed && this.groupScrollBar == null)
			{
				this.groupScrollBar = new System.Windows.Forms.HScrollBar();
				this.groupScrollBar.ValueChanged += (sender, e) =>
				{
					if (this.arrangingSlotScrollBar)
						return;
					this.firstGroup = this.groupScrollBar.Value;
					this.Invalidate();
				};
				this.Controls.Add(this.groupScrollBar);
			}
			if (this.groupScrollBar == null)
				return;
			this.arrangingSlotScrollBar = true;
			try
			{
				if (this.groupScrollBar.Visible != needed)
					this.groupScrollBar.Visible = needed;
				if (!needed)
					return;
				this.firstGroup = System.Math.Max(0, System.Math.Min(this.firstGroup, groups - inView));
				SetScrollBar(this.groupScrollBar, new System.Drawing.Rectangle(DescriptorWidth, this.ClientSize.Height - this.GroupScrollHeight, System.Math.Max(0, this.SlotsRight - DescriptorWidth), this.GroupScrollHeight - this.ColumnScrollHeight),
					groups - 1, inView, this.firstGroup);
				// OnePage and TwoOrMoreGroupsPerPage move the groups a page at a time.
				int groupStep = this.ColumnScrolling == DayViewColumnScrolling.OnePage || this.ColumnScrolling == DayViewColumnScrolling.TwoOrMoreGroupsPerPage ? inView : 1;
				if (this.groupScrollBar.SmallChange != groupStep)
					this.groupScrollBar.SmallChange = groupStep;
			}
			finally
			{
				this.arrangingSlotScrollBar = false;
			}
		}

		/// <summary>The column under the point: its day and owner (a column for each owner of each day, in view); false outside the slots.</summary>
		private bool ColumnFromPoint(System.Drawing.Point point, out System.DateTime? time, out Owner owner)
		{
			time = null;
			owner = null;
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> columns = this.Columns();
			if (point.X < DescriptorWidth || point.Y < this.SlotsTop || columns.Count == 0)
				return false;
			int column = (point.X - DescriptorWidth) / System.Math.Max(1, (this.SlotsRight - DescriptorWidth) / columns.Count);
			int slot = this.TopSlotIndex + (point.Y - this.SlotsTop) / SlotHeight;
			if (column >= columns.Count || slot >= this.TimeSlots.Count)
				return false;
			time = columns[column].Key.Date.Add(this.SlotStart(slot));
			owner = columns[column].Value;
			return true;
		}

		/// <summary>The date and time of the slot start under the point (null outside the days' slots).</summary>
		private System.DateTime? SlotTimeFromPoint(System.Drawing.Point point)
		{
			System.DateTime? time;
			Owner owner;
			this.ColumnFromPoint(point, out time, out owner);
			return time;
		}

		/// <summary>The owner of the column under the point, in the all-day event area too (null outside the columns).</summary>
		public override Owner OwnerFromPoint(System.Drawing.Point point)
		{
			System.DateTime? time;
			Owner owner;
			if (point.Y >= HeaderHeight && point.Y < this.SlotsTop)
				point.Y = this.SlotsTop;
			this.ColumnFromPoint(point, out time, out owner);
			return owner;
		}

		public override System.DateTime? DateTimeFromPoint(System.Drawing.Point point)
		{
			return this.SlotTimeFromPoint(point);
		}

		/// <summary>In the all-day event area a drag goes to the column's day (an all-day event is dragged by days).</summary>
		protected override System.DateTime? DragTimeFromPoint(System.Drawing.Point point)
		{
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> columns = this.Columns();
			if (point.Y >= HeaderHeight && point.Y < this.SlotsTop && point.X >= DescriptorWidth && point.X < this.SlotsRight && columns.Count > 0)
				return columns[System.Math.Min(columns.Count - 1, (point.X - DescriptorWidth) / System.Math.Max(1, (this.SlotsRight - DescriptorWidth) / columns.Count))].Key.Date;
			return this.SlotTimeFromPoint(point);
		}

		/// <summary>The appointments (not all-day) shown in the columns, each with its bounds: in its day's and owner's column,
		/// from its start to its end (within the day), overlapping ones side by side.</summary>
		private System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> AppointmentLayout()
		{
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> layout = new System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>>();
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> columns = this.Columns();
			int width = System.Math.Max(1, (this.SlotsRight - DescriptorWidth) / System.Math.Max(1, columns.Count));
			double slotMinutes = (int)this.timeSlotInterval;
			double topMinutes = this.TimeSlots.Count == 0 ? 0 : this.SlotStart(this.TopSlotIndex).TotalMinutes;
			int slotsTop = this.SlotsTop;
			for (int column = 0; column < columns.Count; column++)
			{
				System.DateTime day = columns[column].Key.Date;
				// The day's slots run over its logical day.
				System.DateTime dayStart = day.Add(this.TimeSlots.Offset), dayEnd = dayStart.Add(this.TimeSlots.Duration);
				string key = columns[column].Value.Key;
				System.Collections.Generic.List<Appointment> shown = new System.Collections.Generic.List<Appointment>();
				foreach (Appointment appointment in this.CalendarInfo.GetShownAppointments(dayStart, dayEnd))
					if (!appointment.AllDayEvent && (appointment.OwnerKey ?? string.Empty) == key && appointment.StartDateTime < dayEnd && appointment.EndDateTime > dayStart)
						shown.Add(appointment);
				shown.Sort((a, b) => a.StartDateTime.CompareTo(b.StartDateTime));
				// Each appointment takes the first lane free at its start.
				System.Collections.Generic.List<System.DateTime> laneEnds = new System.Collections.Generic.List<System.DateTime>();
				int[] lanes = new int[shown.Count];
				for (int i = 0; i < shown.Count; i++)
				{
					int lane = laneEnds.FindIndex(end => end <= shown[i].StartDateTime);
					if (lane < 0)
					{
						lane = laneEnds.Count;
						laneEnds.Add(shown[i].EndDateTime);
					}
					else
						laneEnds[lane] = shown[i].EndDateTime;
					lanes[i] = lane;
				}
				int laneWidth = System.Math.Max(1, (width - 8) / System.Math.Max(1, laneEnds.Count));
				for (int i = 0; i < shown.Count; i++)
				{
					double from = ((shown[i].StartDateTime < dayStart ? dayStart : shown[i].StartDateTime) - day).TotalMinutes - topMinutes;
					double to = ((shown[i].EndDateTime > dayEnd ? dayEnd : shown[i].EndDateTime) - day).TotalMinutes - topMinutes;
					int top = slotsTop + (int)(from * SlotHeight / slotMinutes), bottom = slotsTop + (int)(to * SlotHeight / slotMinutes);
					layout.Add(new System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>(shown[i],
						new System.Drawing.Rectangle(DescriptorWidth + column * width + 6 + lanes[i] * laneWidth, top, laneWidth - 1, System.Math.Max(4, bottom - top))));
				}
			}
			return layout;
		}

		/// <summary>The appointment drawn at the point (the last drawn on top), an all-day event above the slots; a timed one's bottom edge resizes it.</summary>
		protected override Appointment AppointmentFromPoint(System.Drawing.Point point, out bool atEndEdge)
		{
			atEndEdge = false;
			if (point.Y < this.SlotsTop)
			{
				// The scroll buttons lie over the events' right ends: a press there is the buttons'.
				if (this.AllDayScrollButtons && point.X >= this.AllDayScrollButton(true).Left)
					return null;
				foreach (System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle> shown in this.AllDayLayout())
					if (shown.Value.Contains(point))
						return shown.Key;
				return null;
			}
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle>> layout = this.AppointmentLayout();
			for (int i = layout.Count - 1; i >= 0; i--)
				if (layout[i].Value.Contains(point))
				{
					atEndEdge = point.Y >= layout[i].Value.Bottom - 4;
					return layout[i].Key;
				}
			return null;
		}

		protected override System.Drawing.Rectangle AppointmentBounds(Appointment appointment)
		{
			foreach (System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle> shown in this.AppointmentLayout())
				if (shown.Key == appointment)
					return shown.Value;
			return System.Drawing.Rectangle.Empty;
		}

		/// <summary>The up or down scroll button of the all-day event area (at its right edge).</summary>
		private System.Drawing.Rectangle AllDayScrollButton(bool up)
		{
			int half = this.AllDayAreaHeight / 2;
			bool bar;
			// Shown with the bar, the buttons stand to its left.
			int right = this.AllDayScrolls(out bar) && bar ? this.ClientSize.Width - ScrollWidth : this.ClientSize.Width;
			return new System.Drawing.Rectangle(right - ScrollWidth, up ? HeaderHeight : HeaderHeight + half, ScrollWidth, half);
		}

		/// <summary>Whether the all-day event area shows its scroll buttons: it scrolls by buttons, or by buttons and a bar.</summary>
		private bool AllDayScrollButtons
		{
			get { bool bar; return this.AllDayScrolls(out bar) && (!bar || this.allDayEventAreaScrolling == AllDayEventAreaScrolling.ScrollButtonsAndScrollBars); }
		}

		protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDown(e);
			bool atEndEdge;
			this.pressedAppointment = this.AppointmentFromPoint(e.Location, out atEndEdge);
			if (this.InAppointmentGesture || this.BeginColumnResize(e))
				return;
			if (this.AllDayScrollButtons && (this.AllDayScrollButton(true).Contains(e.Location) || this.AllDayScrollButton(false).Contains(e.Location)))
			{
				// A scroll button moves the all-day events a line.
				this.allDayScroll += this.AllDayScrollButton(true).Contains(e.Location) ? -1 : 1;
				this.ArrangeAllDayScrolling();
				this.Invalidate();
				return;
			}
			System.DateTime? time = null;
			Owner owner = null;
			if (e.Button == System.Windows.Forms.MouseButtons.Left)
				this.ColumnFromPoint(e.Location, out time, out owner);
			if (time != null)
			{
				this.dragging = true;
				// Shift extends the selection from its anchor to the clicked slot, within the anchor's day and owner (as a drag does).
				bool extend = (System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Shift) != 0 && this.selectionAnchor != null
					&& this.selectionAnchor.Value.Date == time.Value.Date && owner == this.ActiveOwner;
				// The selection is the clicked owner's: it becomes the active owner.
				this.ActiveOwner = owner;
				// A click on an empty slot (without Ctrl) leaves no appointment selected.
				if (this.pressedAppointment == null && (System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Control) == 0)
					this.CalendarInfo.SelectedAppointments.Clear();
				this.SelectTimeSlots(extend ? this.selectionAnchor.Value : time.Value, time.Value);
				// Under touch metrics a drag (a swipe) scrolls the slots instead of selecting them.
				if (Infragistics.Win.Touch.UltraTouchProvider.IsTouchEnabled(this))
				{
					this.panFromY = e.Y;
					this.panFromSlot = this.TopSlotIndex;
				}
			}
		}

		private bool dragging;
		private int panFromY = -1, panFromSlot;
		private Appointment pressedAppointment;

		protected override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (this.DragColumnBorder(e))
				return;
			if (this.dragging && this.panFromY >= 0)
			{
				this.ScrollToSlot(this.panFromSlot + (this.panFromY - e.Y) / this.SlotHeight);
				return;
			}
			System.DateTime? time = this.dragging ? this.SlotTimeFromPoint(e.Location) : null;
			if (time != null && this.selectionAnchor != null && time.Value.Date == this.selectionAnchor.Value.Date)
				this.SelectTimeSlots(this.selectionAnchor.Value, time.Value);
		}

		/// <summary>A double click on a time slot (where AutoAppointmentCreate is set) opens the appointment dialog for a new appointment of the selected slots and the owner there.</summary>
		protected override void OnMouseDoubleClick(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			this.dragging = false;
			// The double click is on the appointment its second press was on (the drag or resize that press began may have left the pointer off it), else on the one under the pointer.
			bool atEndEdge;
			Appointment shown = this.pressedAppointment ?? this.AppointmentFromPoint(e.Location, out atEndEdge);
			if (shown != null)
			{
				// A double click on an appointment opens its dialog.
				this.CalendarInfo.DisplayAppointmentDialog(shown);
				this.Invalidate();
				return;
			}
			if (!this.AutoAppointmentCreate || this.SlotTimeFromPoint(e.Location) == null)
				return;
			Appointment appointment = new Appointment(this.selectionStart, this.selectionEnd);
			Owner owner = this.OwnerFromPoint(e.Location);
			if (owner != null && owner != this.CalendarInfo.Owners.UnassignedOwner)
				appointment.Owner = owner;
			this.CalendarInfo.DisplayAppointmentDialog(appointment);
			this.Invalidate();
		}

		protected override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseUp(e);
			// The release ends a column resize too.
			this.resizeFromX = -1;
			this.dragging = false;
			this.panFromY = -1;
			this.pressedAppointment = null;
		}

		/// <summary>Whether the time is in the owner's working hours: per the owner's settings for its date, else for a recurrence
		/// falling on it, else for its day of the week (its working hours, else its work day's start to end). Settings with
		/// IsWorkDay False make the day free; where no settings say whether it is a work day, the calendar's day of the week does.</summary>
		private bool IsWorkingTime(Owner owner, System.Collections.Generic.List<TimeSlotSettings> levels, System.DateTime time)
		{
			DayOfWeekSettings weekday = owner.DayOfWeekSettings[time.DayOfWeek];
			DefaultableBoolean workDay = DefaultableBoolean.Default;
			TimeRangesCollection hours = null;
			foreach (TimeSlotSettings level in levels)
			{
				if (workDay == DefaultableBoolean.Default)
					workDay = level.IsWorkDay;
				if (hours == null && level.WorkingHours.Count > 0)
					hours = level.WorkingHours;
			}
			if (workDay == DefaultableBoolean.False || (workDay == DefaultableBoolean.Default && !this.CalendarInfo.DaysOfWeek[time.DayOfWeek].IsWorkDay))
				return false;
			if (hours == null)
				return time.TimeOfDay >= weekday.WorkDayStartTime.TimeOfDay && time.TimeOfDay < weekday.WorkDayEndTime.TimeOfDay;
			foreach (TimeRange range in hours)
				if (time.TimeOfDay >= range.StartTime && time.TimeOfDay < range.EndTime)
					return true;
			return false;
		}

		/// <summary>The owner's settings that apply to the date, first the first: its settings for the date, those of a recurrence falling on it, those for its day of the week.</summary>
		private System.Collections.Generic.List<TimeSlotSettings> SettingsLevels(Owner owner, System.DateTime date)
		{
			System.Collections.Generic.List<TimeSlotSettings> levels = new System.Collections.Generic.List<TimeSlotSettings>();
			if (owner.DateSettings[date] != null)
				levels.Add(owner.DateSettings[date]);
			foreach (OwnerRecurringDateSettings recurring in owner.RecurringDateSettings)
				if (recurring.Recurrence.GetDateOfNextOccurrence(date) == date)
					levels.Add(recurring);
			levels.Add(owner.DayOfWeekSettings[date.DayOfWeek]);
			return levels;
		}

		private readonly System.Collections.Generic.HashSet<AppearanceBase> followedAppearances = new System.Collections.Generic.HashSet<AppearanceBase>();

		/// <summary>A change of the time range appearance (once drawn with) draws the view again.</summary>
		private void Follow(AppearanceBase appearance)
		{
			if (appearance != null && this.followedAppearances.Add(appearance))
				appearance.Changed += (sender, e) => this.Invalidate();
		}

		/// <summary>A slot's color: the back color of a time range appearance of the owner's settings covering it, else the owner's (else
		/// the view's) working or non-working hour appearance, else the owner's color scheme's.</summary>
		private System.Drawing.Color SlotBackColor(Owner owner, System.DateTime time)
		{
			System.Collections.Generic.List<TimeSlotSettings> levels = this.SettingsLevels(owner, time.Date);
			foreach (TimeSlotSettings level in levels)
				foreach (TimeRangeAppearance range in level.TimeRangeAppearances)
				{
					this.Follow(range.Appearance);
					if (time.TimeOfDay >= range.TimeRange.StartTime && time.TimeOfDay < range.TimeRange.EndTime && range.Appearance != null && !range.Appearance.BackColor.IsEmpty)
						return range.Appearance.BackColor;
				}
			bool working = this.IsWorkingTime(owner, levels, time);
			System.Drawing.Color color = working
				? (owner.HasWorkingHourTimeSlotAppearance ? owner.WorkingHourTimeSlotAppearance.BackColor : System.Drawing.Color.Empty)
				: (owner.HasNonWorkingHourTimeSlotAppearance ? owner.NonWorkingHourTimeSlotAppearance.BackColor : System.Drawing.Color.Empty);
			if (color.IsEmpty)
				color = (working ? this.WorkingHourTimeSlotAppearance : this.NonWorkingHourTimeSlotAppearance).BackColor;
			if (color.IsEmpty)
			{
				Outlook2007ColorScheme scheme = owner.Outlook2007ColorScheme ?? owner.GetResolvedOutlook2007ColorScheme(this.CalendarLook);
				color = working ? scheme.WorkingHourTimeSlotBackColor : scheme.NonWorkingHourTimeSlotBackColor;
			}
			return color;
		}

		/// <summary>Draws a plain grid: the day headers, the slots' start times on the left and a row a slot for each day (the selection highlighted).</summary>
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
			base.OnPaint(e);
			System.Collections.Generic.List<Owner> owners = this.ShownOwners();
			this.ArrangeSlotScrolling();
			this.ArrangeGroupScrolling();
			this.ArrangeColumnScrolling();
			// The columns in view, each a day's and an owner's, as GroupingStyle groups them.
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> columns = this.Columns();
			int width = System.Math.Max(1, (this.SlotsRight - DescriptorWidth) / System.Math.Max(1, columns.Count));
			System.Drawing.Graphics g = e.Graphics;
			// With the additional time zone shown, each time column is captioned with its zone's label over it.
			if (this.additionalTimeZoneVisible)
			{
				System.Windows.Forms.TextRenderer.DrawText(g, this.AdditionalTimeZoneLabel, this.Font, new System.Drawing.Rectangle(0, 0, TimeColumnWidth, HeaderHeight), this.ForeColor, System.Windows.Forms.TextFormatFlags.VerticalCenter);
				System.Windows.Forms.TextRenderer.DrawText(g, this.CurrentTimeZoneLabel, this.Font, new System.Drawing.Rectangle(TimeColumnWidth, 0, TimeColumnWidth, HeaderHeight), this.ForeColor, System.Windows.Forms.TextFormatFlags.VerticalCenter);
			}
			this.DrawGroupHeadings(g, columns, width);
			// Under the group headings a column's heading is their lower row.
			bool groupHeadings = this.GroupHeadingsShown;
			int captionHeight = Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 20), captionTop = HeaderHeight - captionHeight;
			for (int column = 0; column < columns.Count; column++)
			{
				VisibleDay day = columns[column].Key;
				System.Drawing.Rectangle header = new System.Drawing.Rectangle(DescriptorWidth + column * width, captionTop, width, captionHeight);
				// A selected day's heading is highlighted; another takes the look's DayHeaderAppearance (its fill and fore colour).
				Appearance headerLook = day.Selected ? null : this.CalendarLook.DayHeaderAppearance;
				if (day.Selected)
					g.FillRectangle(System.Drawing.SystemBrushes.Highlight, header);
				this.FillWith(g, header, headerLook);
				string text = day.Date.ToString(string.IsNullOrEmpty(this.DayTextFormat) ? "d" : this.DayTextFormat);
				// Of several owners, a heading under its group's heading names its date (grouped by owner) or its owner (grouped by date);
				// without group headings it names both, its group first.
				if (owners.Count > 1 || groupHeadings)
					text = groupHeadings ? (this.DatesWithinOwner ? text : columns[column].Value.ToString())
						: this.DatesWithinOwner ? columns[column].Value + " - " + text : text + " - " + columns[column].Value;
				// The heading is a heading area holding its caption's text element; the draw filter is asked about it (before and after
				// the area is drawn) ahead of the caption, which it may change.
				DayView.HeadingAreaUIElement heading = new DayView.HeadingAreaUIElement(this.UIElement) { Rect = header };
				TextUIElement caption = new TextUIElement(heading, text) { Rect = header };
				heading.ChildElements.Add(caption);
				AppearanceData look = new AppearanceData();
				if (this.FilterDraw(heading, g, DrawPhase.BeforeDrawElement, ref look))
					continue;
				this.FilterDraw(heading, g, DrawPhase.AfterDrawElement, ref look);
				System.Windows.Forms.TextRenderer.DrawText(g, caption.Text, this.Font, header, !look.ForeColor.IsEmpty ? look.ForeColor : headerLook != null && !headerLook.ForeColor.IsEmpty ? headerLook.ForeColor : this.ForeColor);
			}
			int top = this.TopSlotIndex;
			// The all-day events of each column, a line each from the scrolled line on, under the headers.
			this.ArrangeAllDayScrolling();
			int area = this.AllDayAreaHeight;
			bool bar;
			bool scrolls = this.AllDayScrolls(out bar), buttons = this.AllDayScrollButtons;
			System.Drawing.Region clip = g.Clip;
			g.SetClip(new System.Drawing.Rectangle(DescriptorWidth, HeaderHeight, this.ClientSize.Width - DescriptorWidth - (scrolls ? ScrollWidth : 0) - (bar && buttons ? ScrollWidth : 0), area));
			foreach (System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle> shown in this.AllDayLayout())
			{
				System.Drawing.Rectangle box = shown.Value;
				bool selected = this.CalendarInfo.SelectedAppointments.Contains(shown.Key);
				System.Drawing.Color fill = selected && this.CalendarLook.SelectedAppointmentAppearance.BackColor != System.Drawing.Color.Empty ? this.CalendarLook.SelectedAppointmentAppearance.BackColor : System.Drawing.Color.LightSteelBlue;
				using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush(fill))
					g.FillRectangle(brush, box);
				// An unselected all-day event takes the look's AllDayEventAppearance (its fill and fore colour) where set.
				Appearance allDayLook = selected ? null : this.CalendarLook.AllDayEventAppearance;
				this.FillWith(g, box, allDayLook);
				g.DrawRectangle(selected ? System.Drawing.Pens.Black : System.Drawing.Pens.SteelBlue, box.X, box.Y, box.Width - 1, box.Height - 1);
				System.Windows.Forms.TextRenderer.DrawText(g, shown.Key.Subject, this.Font, box, allDayLook == null || allDayLook.ForeColor.IsEmpty ? System.Drawing.Color.Black : allDayLook.ForeColor, System.Windows.Forms.TextFormatFlags.EndEllipsis | System.Windows.Forms.TextFormatFlags.VerticalCenter);
			}
			g.Clip = clip;
			if (buttons)
			{
				System.Windows.Forms.ControlPaint.DrawScrollButton(g, this.AllDayScrollButton(true), System.Windows.Forms.ScrollButton.Up, System.Windows.Forms.ButtonState.Normal);
				System.Windows.Forms.ControlPaint.DrawScrollButton(g, this.AllDayScrollButton(false), System.Windows.Forms.ScrollButton.Down, System.Windows.Forms.ButtonState.Normal);
			}
			if (area > 0)
				g.DrawLine(System.Drawing.SystemPens.ControlDark, 0, HeaderHeight + area - 1, this.ClientSize.Width, HeaderHeight + area - 1);
			for (int slot = top, y = this.SlotsTop; slot < this.TimeSlots.Count && y < this.ClientSize.Height; slot++, y += SlotHeight)
			{
				System.TimeSpan start = this.SlotStart(slot);
				if (this.additionalTimeZoneVisible)
					System.Windows.Forms.TextRenderer.DrawText(g, System.DateTime.Today.Add(start).ToUniversalTime().ToShortTimeString(), this.Font, new System.Drawing.Rectangle(0, y, TimeColumnWidth, SlotHeight), this.ForeColor);
				System.Windows.Forms.TextRenderer.DrawText(g, System.DateTime.Today.Add(start).ToShortTimeString(), this.Font, new System.Drawing.Rectangle(DescriptorWidth - TimeColumnWidth, y, TimeColumnWidth, SlotHeight), this.ForeColor);
				for (int column = 0; column < columns.Count; column++)
				{
					System.Drawing.Rectangle cell = new System.Drawing.Rectangle(DescriptorWidth + column * width, y, width - 1, SlotHeight - 1);
					System.DateTime time = columns[column].Key.Date.Add(start);
					bool selected = this.selectionAnchor != null && time >= this.selectionStart && time < this.selectionEnd
						&& (columns[column].Value == this.ActiveOwner || !owners.Contains(this.ActiveOwner));
					// The slot's element (in its day's) is offered to the draw filter first; a back colour it sets fills the slot.
					DayView.TimeSlotUIElement slotElement = new DayView.TimeSlotUIElement(new DayView.DayUIElement(this.UIElement, time), this.TimeSlots[slot]) { Rect = cell };
					AppearanceData look = new AppearanceData();
					if (this.FilterDraw(slotElement, g, DrawPhase.BeforeDrawElement, ref look))
						continue;
					if (selected)
						g.FillRectangle(System.Drawing.SystemBrushes.Highlight, cell);
					else
						using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush(look.BackColor.IsEmpty ? this.SlotBackColor(columns[column].Value, time) : look.BackColor))
							g.FillRectangle(brush, cell);
					g.DrawRectangle(System.Drawing.Pens.LightGray, cell);
				}
			}
			// A dark line parts the groups: where the owner changes (grouped by owner) or the date (grouped by date).
			for (int column = 1; column < columns.Count; column++)
				if (owners.Count > 1 && !this.SameGroup(columns[column], columns[column - 1]))
					g.DrawLine(System.Drawing.SystemPens.ControlDarkDark, DescriptorWidth + column * width - 1, 0, DescriptorWidth + column * width - 1, this.ClientSize.Height - this.GroupScrollHeight);
			// The appointments over the slots (cut off at their edges): a box with the subject, the selected ones framed.
			g.SetClip(new System.Drawing.Rectangle(DescriptorWidth, this.SlotsTop, this.SlotsRight - DescriptorWidth, this.ClientSize.Height - this.GroupScrollHeight - this.SlotsTop));
			foreach (System.Collections.Generic.KeyValuePair<Appointment, System.Drawing.Rectangle> shown in this.AppointmentLayout())
			{
				System.Drawing.Rectangle box = shown.Value;
				bool selected = this.CalendarInfo.SelectedAppointments.Contains(shown.Key);
				// A selected appointment takes the look's selected appointment back colour where one is set, else its own (a category's).
				System.Drawing.Color fill = selected && this.CalendarLook.SelectedAppointmentAppearance.BackColor != System.Drawing.Color.Empty ? this.CalendarLook.SelectedAppointmentAppearance.BackColor
					: !shown.Key.Appearance.BackColor.IsEmpty ? shown.Key.Appearance.BackColor : System.Drawing.Color.LightSteelBlue;
				using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush(fill))
					g.FillRectangle(brush, box);
				// An unselected one with no back colour of its own takes the look's AppointmentAppearance (its back colours) where set.
				if (!selected && shown.Key.Appearance.BackColor.IsEmpty)
					this.FillWith(g, box, this.CalendarLook.AppointmentAppearance);
				g.DrawRectangle(selected ? System.Drawing.Pens.Black : System.Drawing.Pens.SteelBlue, box.X, box.Y, box.Width - 1, box.Height - 1);
				// The appointment's element holds its subject's text element; the creation filter may add elements (images) or move it.
				DayView.AppointmentUIElement appointment = new DayView.AppointmentUIElement(this.UIElement, shown.Key) { Rect = box };
				IUIElementCreationFilter filter = this.CreationFilter;
				if (filter == null || !filter.BeforeCreateChildElements(appointment))
					appointment.ChildElements.Add(new EditorWithTextUIElement(appointment) { Rect = box });
				if (filter != null)
					filter.AfterCreateChildElements(appointment);
				foreach (UIElement child in appointment.ChildElements)
				{
					ImageUIElement image = child as ImageUIElement;
					if (image != null && image.Image != null)
						g.DrawImage(image.Image, image.Rect);
					else if (child is EditorWithTextUIElement)
						System.Windows.Forms.TextRenderer.DrawText(g, shown.Key.Subject, this.Font, System.Drawing.Rectangle.Intersect(child.Rect, box), System.Drawing.Color.Black,
							System.Windows.Forms.TextFormatFlags.WordBreak | System.Windows.Forms.TextFormatFlags.EndEllipsis);
				}
			}
			g.Clip = clip;
		}
	}
}
