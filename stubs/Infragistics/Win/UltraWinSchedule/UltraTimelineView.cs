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
		public TimelineViewColumnSizing ColumnSizing { get; set; }
		public TimelineViewOwnerSizing OwnerSizing { get; set; }
		public TextOrientationInfo OwnerHeaderTextOrientation { get; set; }

		/// <summary>The date and time scrolled into view (kept; the stand-in draws no timeline).</summary>
		public System.DateTime? DateTimeInView { get; private set; }

		public void EnsureDateTimeVisible(System.DateTime dateTime)
		{
			this.DateTimeInView = dateTime;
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
