// Stand-in for the vendor control library (not its code): the base of the intervals a timeline view shows in its headers.
namespace Infragistics.Win.UltraWinSchedule
{
	public abstract class DateTimeInterval
	{
		/// <summary>The text shown for the interval's header.</summary>
		public string LabelText { get; set; }

		/// <summary>The format of the dates in the interval's header (how it applies is HeaderTextFormatStyle's).</summary>
		public string HeaderTextFormat { get; set; }
		public TimelineViewHeaderTextFormatStyle HeaderTextFormatStyle { get; set; }
	}
}
