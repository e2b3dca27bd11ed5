// Stand-in for the vendor control library (not its code): the day view schedule control, keeping its settings.
namespace Infragistics.Win.UltraWinSchedule
{
	/// <summary>
	/// The stand-in draws no columns, so the counts of the columns in view are 0; a "Resolved" setting is the one set,
	/// with Default counting as True.
	/// </summary>
	public class UltraDayView : ControlWithActivityBase, Infragistics.Shared.ISelectionManager
	{
		public Infragistics.Win.Appearance TimeSlotDescriptorAppearance { get; } = new Infragistics.Win.Appearance();
		public UIElementBorderStyle BorderStyle { get; set; }
		/// <summary>Whether the view shows the calendar's AlternateSelectedDateRanges as its days (kept).</summary>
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
		public TimeSlot GetTimeSlotFromTime(System.DateTime time) { /* the slot holding the time of day */ foreach (TimeSlot slot in this.TimeSlots) if (time.TimeOfDay >= slot.StartTime - System.DateTime.MinValue && time.TimeOfDay < slot.EndTime - System.DateTime.MinValue) return slot; return null; }
		private readonly InViewColumnsCollection inViewColumns = new InViewColumnsCollection();

		public AllDayEventAreaScrolling AllDayEventAreaScrolling { get; set; }
		public int AllDayEventAreaPreferredMaxHeight { get; set; }
		public DayViewGroupingStyle GroupingStyle { get; set; }
		public DayViewColumnScrolling ColumnScrolling { get; set; }
		public DefaultableBoolean AllowColumnResizing { get; set; }
		public DefaultableBoolean ShowOwnerHeader { get; set; }
		public int MaximumVisibleDays { get; set; }
		public int MinimumColumnWidth { get; set; }
		public int PreferredColumnWidth { get; set; }
		public int PreferredInViewColumnCount { get; set; }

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

		/// <summary>The stand-in shows no columns to scroll to.</summary>
		public void EnsureColumnInView(System.DateTime date, Owner owner, bool scrollToTop)
		{
		}

		/// <summary>The stand-in shows no time slots to scroll to.</summary>
		public void EnsureTimeSlotVisible(System.DateTime time, bool scrollToTop)
		{
		}
		public int PreferredInViewGroupCount { get; set; }
		public bool AutoAppointmentCreate { get; set; } = true;
		public string CurrentTimeZoneLabel { get; set; }
		public string AdditionalTimeZoneLabel { get; set; }
		public bool AdditionalTimeZoneVisible { get; set; }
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

		public TimeSlotsCollection TimeSlots
		{
			get { return this.timeSlots ?? (this.timeSlots = new TimeSlotsCollection(this)); }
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

		public int InViewColumnCount
		{
			get { return this.inViewColumns.Count; }
		}

		public int InViewGroupCount
		{
			get { return 0; }
		}

		public int LogicalColumnCount
		{
			get { return 0; }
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
		/// <summary>The format of the dates in the day headers.</summary>
		public string DayTextFormat { get; set; }

		public event AfterTimeSlotSelectionChangedEventHandler AfterTimeSlotSelectionChanged;

		private readonly System.Collections.Generic.Dictionary<System.DateTime, VisibleDay> visibleDays = new System.Collections.Generic.Dictionary<System.DateTime, VisibleDay>();

		/// <summary>The days shown: those of the calendar's selected date ranges (today when none is selected).</summary>
		public VisibleDaysCollection VisibleDays
		{
			get
			{
				VisibleDaysCollection days = new VisibleDaysCollection();
				foreach (DateRange range in this.CalendarInfo.SelectedDateRanges)
					for (System.DateTime date = range.StartDate.Date; date <= range.EndDate.Date; date = date.AddDays(1))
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
				return new DateTimeRange(this.selectionStart, this.selectionEnd);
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

		private const int DescriptorWidth = 50;
		private const int SlotHeight = 18;
		private const int HeaderHeight = 20;

		/// <summary>The index of the slot drawn at the top: the first visible slot's, else the one at 7:00.</summary>
		private int TopSlotIndex
		{
			get
			{
				int index = 0;
				System.TimeSpan top = this.FirstVisibleTimeSlot != null ? this.FirstVisibleTimeSlot.StartTime.TimeOfDay : System.TimeSpan.FromHours(7);
				while (index < this.TimeSlots.Count - 1 && this.TimeSlots[index].EndTime.TimeOfDay <= top && this.TimeSlots[index].EndTime.TimeOfDay != System.TimeSpan.Zero)
					index++;
				return index;
			}
		}

		/// <summary>The owners whose slots are shown: the visible owners (the unassigned owner when none is visible).</summary>
		private System.Collections.Generic.List<Owner> ShownOwners()
		{
			System.Collections.Generic.List<Owner> owners = new System.Collections.Generic.List<Owner>();
			foreach (Owner owner in this.CalendarInfo.Owners)
				if (owner.Visible)
					owners.Add(owner);
			if (owners.Count == 0)
				owners.Add(this.CalendarInfo.Owners.UnassignedOwner);
			return owners;
		}

		/// <summary>The column under the point: its day and owner (a column for each owner of each day); false outside the slots.</summary>
		private bool ColumnFromPoint(System.Drawing.Point point, out System.DateTime? time, out Owner owner)
		{
			time = null;
			owner = null;
			VisibleDaysCollection days = this.VisibleDays;
			System.Collections.Generic.List<Owner> owners = this.ShownOwners();
			int columns = days.Count * owners.Count;
			if (point.X < DescriptorWidth || point.Y < HeaderHeight || columns == 0)
				return false;
			int column = (point.X - DescriptorWidth) / System.Math.Max(1, (this.ClientSize.Width - DescriptorWidth) / columns);
			int slot = this.TopSlotIndex + (point.Y - HeaderHeight) / SlotHeight;
			if (column >= columns || slot >= this.TimeSlots.Count)
				return false;
			time = days[column / owners.Count].Date.Add(this.TimeSlots[slot].StartTime.TimeOfDay);
			owner = owners[column % owners.Count];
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

		/// <summary>The owner of the column under the point (null outside the slots).</summary>
		public override Owner OwnerFromPoint(System.Drawing.Point point)
		{
			System.DateTime? time;
			Owner owner;
			this.ColumnFromPoint(point, out time, out owner);
			return owner;
		}

		public override System.DateTime? DateTimeFromPoint(System.Drawing.Point point)
		{
			return this.SlotTimeFromPoint(point);
		}

		protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDown(e);
			System.DateTime? time = e.Button == System.Windows.Forms.MouseButtons.Left ? this.SlotTimeFromPoint(e.Location) : null;
			if (time != null)
			{
				this.dragging = true;
				this.SelectTimeSlots(time.Value, time.Value);
			}
		}

		private bool dragging;

		protected override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseMove(e);
			System.DateTime? time = this.dragging ? this.SlotTimeFromPoint(e.Location) : null;
			if (time != null && this.selectionAnchor != null && time.Value.Date == this.selectionAnchor.Value.Date)
				this.SelectTimeSlots(this.selectionAnchor.Value, time.Value);
		}

		/// <summary>A double click on a time slot (where AutoAppointmentCreate is set) opens the appointment dialog for a new appointment of the selected slots and the owner there.</summary>
		protected override void OnMouseDoubleClick(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			this.dragging = false;
			if (!this.AutoAppointmentCreate || this.SlotTimeFromPoint(e.Location) == null)
				return;
			DateTimeRange range = this.SelectedTimeSlotRange;
			Appointment appointment = new Appointment(range.StartDateTime, range.EndDateTime);
			Owner owner = this.OwnerFromPoint(e.Location);
			if (owner != null && owner != this.CalendarInfo.Owners.UnassignedOwner)
				appointment.Owner = owner;
			this.CalendarInfo.DisplayAppointmentDialog(appointment);
		}

		protected override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseUp(e);
			this.dragging = false;
		}

		/// <summary>Draws a plain grid: the day headers, the slots' start times on the left and a row a slot for each day (the selection highlighted).</summary>
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
			base.OnPaint(e);
			VisibleDaysCollection days = this.VisibleDays;
			System.Collections.Generic.List<Owner> owners = this.ShownOwners();
			int columns = System.Math.Max(1, days.Count * owners.Count);
			int width = System.Math.Max(1, (this.ClientSize.Width - DescriptorWidth) / columns);
			System.Drawing.Graphics g = e.Graphics;
			for (int column = 0; column < days.Count * owners.Count; column++)
			{
				VisibleDay day = days[column / owners.Count];
				System.Drawing.Rectangle header = new System.Drawing.Rectangle(DescriptorWidth + column * width, 0, width, HeaderHeight);
				if (day.Selected)
					g.FillRectangle(System.Drawing.SystemBrushes.Highlight, header);
				string text = day.Date.ToString(string.IsNullOrEmpty(this.DayTextFormat) ? "d" : this.DayTextFormat);
				if (owners.Count > 1)
					text += " - " + owners[column % owners.Count];
				System.Windows.Forms.TextRenderer.DrawText(g, text, this.Font, header, this.ForeColor);
			}
			int top = this.TopSlotIndex;
			for (int slot = top, y = HeaderHeight; slot < this.TimeSlots.Count && y < this.ClientSize.Height; slot++, y += SlotHeight)
			{
				System.TimeSpan start = this.TimeSlots[slot].StartTime.TimeOfDay;
				System.Windows.Forms.TextRenderer.DrawText(g, System.DateTime.Today.Add(start).ToShortTimeString(), this.Font, new System.Drawing.Rectangle(0, y, DescriptorWidth, SlotHeight), this.ForeColor);
				for (int column = 0; column < days.Count * owners.Count; column++)
				{
					System.Drawing.Rectangle cell = new System.Drawing.Rectangle(DescriptorWidth + column * width, y, width - 1, SlotHeight - 1);
					System.DateTime time = days[column / owners.Count].Date.Add(start);
					bool selected = this.selectionAnchor != null && time >= this.selectionStart && time < this.selectionEnd;
					g.FillRectangle(selected ? System.Drawing.SystemBrushes.Highlight : System.Drawing.Brushes.White, cell);
					g.DrawRectangle(System.Drawing.Pens.LightGray, cell);
				}
			}
		}
	}
}
