// Stand-in for the vendor control library (not its code): how often an appointment recurs.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum RecurrencePatternFrequency
	{
		Daily,
		Weekly,
		Monthly,
		Yearly
	}
}
