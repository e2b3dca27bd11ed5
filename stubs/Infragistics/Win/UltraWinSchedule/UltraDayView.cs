// Stand-in for the vendor control library (not its code): the day view schedule control, keeping its settings.
namespace Infragistics.Win.UltraWinSchedule
{
	/// <summary>
	/// The stand-in draws no columns, so the counts of the columns in view are 0; a "Resolved" setting is the one set,
	/// with Default counting as True.
	/// </summary>
	public class UltraDayView : ControlWithActivityBase
	{
		public Infragistics.Win.Appearance TimeSlotDescriptorAppearance { get; } = new Infragistics.Win.Appearance();
		public Infragistics.Win.Appearance WorkingHourTimeSlotAppearance { get; } = new Infragistics.Win.Appearance();
		public Infragistics.Win.Appearance NonWorkingHourTimeSlotAppearance { get; } = new Infragistics.Win.Appearance();
		public Infragistics.Win.Appearance SelectedTimeSlotAppearance { get; } = new Infragistics.Win.Appearance();
		public TimeSlot GetTimeSlotFromTime(System.DateTime time) { /* the slot holding the time of day */ foreach (TimeSlot slot in this.TimeSlots) if (time.TimeOfDay >= slot.StartTime && time.TimeOfDay < slot.EndTime) return slot; return null; }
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
		public void BeginUpdate()
		{
			this.updateLevel++;
		}

		public void EndUpdate()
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
		public TimeSlotDescriptorLabelStyle TimeSlotDescriptorLabelStyle { get; set; }

		/// <summary>The day's time slots.</summary>
		public TimeSlotsCollection TimeSlots { get; } = new TimeSlotsCollection();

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
	}
}
