// Stand-in for the vendor control library (not its code): the step by which a date editor spins; two with the same fields are equal.
namespace Infragistics.Win
{
	public class DateTimeIncrement
	{
		public DateTimeIncrement(int years, int months, int days, int hours, int minutes, int seconds, int milliseconds)
		{
			this.Years = years;
			this.Months = months;
			this.Days = days;
			this.Hours = hours;
			this.Minutes = minutes;
			this.Seconds = seconds;
			this.Milliseconds = milliseconds;
		}

		public int Years { get; set; }
		public int Months { get; set; }
		public int Days { get; set; }
		public int Hours { get; set; }
		public int Minutes { get; set; }
		public int Seconds { get; set; }
		public int Milliseconds { get; set; }

		public override bool Equals(object obj)
		{
			DateTimeIncrement other = obj as DateTimeIncrement;
			return other != null && other.Years == this.Years && other.Months == this.Months && other.Days == this.Days
				&& other.Hours == this.Hours && other.Minutes == this.Minutes && other.Seconds == this.Seconds && other.Milliseconds == this.Milliseconds;
		}

		public override int GetHashCode()
		{
			return ((((this.Years * 13 + this.Months) * 32 + this.Days) * 24 + this.Hours) * 60 + this.Minutes) * 60 + this.Seconds + this.Milliseconds;
		}
	}
}
