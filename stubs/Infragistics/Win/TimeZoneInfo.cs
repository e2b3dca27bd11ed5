// Stand-in for the vendor control library (not its code): a time zone (its name and offset from UTC), taken from the system's time zones.
using System;

namespace Infragistics.Win
{
	public class TimeZoneInfo
	{
		internal TimeZoneInfo(System.TimeZoneInfo systemTimeZone)
		{
			this.StandardName = systemTimeZone.StandardName;
			this.DisplayName = systemTimeZone.DisplayName;
			this.UtcOffset = systemTimeZone.BaseUtcOffset;
		}

		public string StandardName { get; private set; }
		public string DisplayName { get; private set; }
		public TimeSpan UtcOffset { get; private set; }

		public override string ToString()
		{
			return this.DisplayName;
		}
	}
}
