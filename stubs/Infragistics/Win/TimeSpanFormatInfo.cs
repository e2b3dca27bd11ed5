// Stand-in for the vendor control library (not its code): the unit texts a time span editor shows after a number and reads back when typed.
using System;
using System.ComponentModel;

namespace Infragistics.Win
{
	public class TimeSpanFormatInfo
	{
		private string minutes = "minutes", hours = "hours", days = "days", weeks = "weeks";

		/// <summary>Raised when a text changes, so the editor shows its span again.</summary>
		internal event EventHandler Changed;

		[Description("The text after a number of minutes."), DefaultValue("minutes")]
		public string Minutes { get { return this.minutes; } set { this.minutes = value; this.OnChanged(); } }

		[Description("The text after a number of hours."), DefaultValue("hours")]
		public string Hours { get { return this.hours; } set { this.hours = value; this.OnChanged(); } }

		[Description("The text after a number of days."), DefaultValue("days")]
		public string Days { get { return this.days; } set { this.days = value; this.OnChanged(); } }

		[Description("The text after a number of weeks."), DefaultValue("weeks")]
		public string Weeks { get { return this.weeks; } set { this.weeks = value; this.OnChanged(); } }

		/// <summary>The text of a unit format (Minutes, Hours, Days or Weeks).</summary>
		internal string TextOf(TimeSpanFormat format)
		{
			switch (format)
			{
				case TimeSpanFormat.Minutes: return this.minutes;
				case TimeSpanFormat.Hours: return this.hours;
				case TimeSpanFormat.Weeks: return this.weeks;
				default: return this.days;
			}
		}

		private void OnChanged()
		{
			if (this.Changed != null)
				this.Changed(this, EventArgs.Empty);
		}
	}
}
