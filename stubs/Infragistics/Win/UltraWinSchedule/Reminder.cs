// Stand-in for the vendor control library (not its code): an appointment's reminder: whether it is on and how long before the start it is due.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Reminder
	{
		private bool enabled;

		/// <summary>Whether the reminder is on; turning it on again lets it come due again.</summary>
		public bool Enabled
		{
			get { return this.enabled; }
			set
			{
				if (value && !this.enabled)
					this.Shown = false;
				this.enabled = value;
			}
		}

		/// <summary>Whether the calendar's reminder check raised it already (it is raised once, again after a snooze).</summary>
		internal bool Shown { get; set; }
		public int DisplayInterval { get; set; }
		public DisplayIntervalUnits DisplayIntervalUnits { get; set; }

		/// <summary>Until when a snoozed reminder waits (DateTime.MinValue when not snoozed).</summary>
		internal DateTime SnoozedUntil { get; private set; } = DateTime.MinValue;

		/// <summary>Puts the reminder off for the interval from now.</summary>
		public void Snooze(SnoozeIntervalUnits units, int interval)
		{
			this.SnoozedUntil = DateTime.Now.Add(ToTimeSpan((int)units, interval));
			this.Shown = false;
		}

		/// <summary>Whether the reminder is due at the time for an appointment starting at start.</summary>
		internal bool IsDue(DateTime start, DateTime now)
		{
			if (!this.Enabled || now < this.SnoozedUntil)
				return false;
			return now >= start - ToTimeSpan((int)this.DisplayIntervalUnits, this.DisplayInterval);
		}

		/// <summary>Minutes, hours, days or weeks (units 0 to 3) as a time span.</summary>
		private static TimeSpan ToTimeSpan(int units, int interval)
		{
			switch (units)
			{
				case 1: return TimeSpan.FromHours(interval);
				case 2: return TimeSpan.FromDays(interval);
				case 3: return TimeSpan.FromDays(7 * interval);
				default: return TimeSpan.FromMinutes(interval);
			}
		}
	}
}
