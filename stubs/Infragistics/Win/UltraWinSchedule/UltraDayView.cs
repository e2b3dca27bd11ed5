// Stand-in for the vendor control library (not its code): the day view schedule control, keeping its settings.
namespace Infragistics.Win.UltraWinSchedule
{
	/// <summary>
	/// The stand-in draws no columns, so the counts of the columns in view are 0; a "Resolved" setting is the one set,
	/// with Default counting as True.
	/// </summary>
	public class UltraDayView : ControlWithActivityBase
	{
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
