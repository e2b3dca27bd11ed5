// Stand-in for the vendor control library (not its code): the timeline view schedule control, keeping its intervals and owner settings.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraTimelineView : ControlWithActivityBase
	{
		private readonly DateTimeIntervalsCollection additionalIntervals = new DateTimeIntervalsCollection();

		public int MaximumOwnersInView { get; set; }
		public TimelineViewOwnerGroupingStyle OwnerGroupingStyle { get; set; }
		public DefaultableBoolean OwnerHeadersVisible { get; set; }
		public int ColumnWidth { get; set; }
		public DateTimeInterval PrimaryInterval { get; set; }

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
