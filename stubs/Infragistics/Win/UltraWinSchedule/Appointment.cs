// Stand-in for the vendor control library (not its code): an appointment of a calendar (times, subject, owner).
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Appointment
	{
		private Owner owner;

		public Appointment(DateTime startDateTime, DateTime endDateTime)
		{
			this.StartDateTime = startDateTime;
			this.EndDateTime = endDateTime;
		}

		public DateTime StartDateTime { get; set; }
		public DateTime EndDateTime { get; set; }
		public string Subject { get; set; }
		public bool AllDayEvent { get; set; }

		/// <summary>The key of the owner; "" for the unassigned owner.</summary>
		public string OwnerKey { get; set; } = string.Empty;

		/// <summary>The calendar the appointment was added to.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }

		/// <summary>The owner of OwnerKey in the calendar (the owner set, before the appointment is added to one).</summary>
		public Owner Owner
		{
			get { return this.CalendarInfo != null ? this.CalendarInfo.Owners[this.OwnerKey] : this.owner; }
			set
			{
				this.owner = value;
				this.OwnerKey = value == null ? string.Empty : value.Key;
			}
		}
	}
}
