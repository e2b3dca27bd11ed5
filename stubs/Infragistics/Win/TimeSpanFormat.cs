// Stand-in for the vendor control library (not its code): the units a time span editor shows.
namespace Infragistics.Win
{
	public enum TimeSpanFormat
	{
		Default,
		Minutes,
		Hours,
		Days,
		Weeks,
		HoursMinutesSeconds,
	}
}
