// Stand-in for the vendor control library (not its code): fills a calendar with made-up appointments for demonstrations (a fixed seed, so the same call gives the same data).
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public static class CalendarInfoDataGenerator
	{
		private static readonly string[] Subjects = { "Meeting", "Lunch", "Review", "Call", "Planning", "Training", "Interview", "Presentation" };
		private static readonly System.Drawing.Color[] OwnerColors = { System.Drawing.Color.LightSkyBlue, System.Drawing.Color.LightGreen, System.Drawing.Color.LightPink,
			System.Drawing.Color.Khaki, System.Drawing.Color.Plum, System.Drawing.Color.PeachPuff, System.Drawing.Color.PaleTurquoise, System.Drawing.Color.LightSalmon };

		/// <summary>
		/// Adds <paramref name="appointmentCount"/> timed appointments of up to <paramref name="maxDurationMinutes"/> minutes
		/// and <paramref name="allDayEventCount"/> all-day events, spread between <paramref name="startDate"/> and <paramref name="endDate"/>.
		/// With <paramref name="generateOwners"/>, it first adds <paramref name="ownerCount"/> owners ("Owner 1", key "Owner1", ...), each with
		/// its own working-hour color, and gives the appointments to them in turn. The reminder and recurrence settings are not used.
		/// </summary>
		public static void GenerateData(UltraCalendarInfo calendarInfo, int appointmentCount, int allDayEventCount, DateTime startDate, DateTime endDate,
			DefaultableBoolean allowReminders, DefaultableBoolean allowRecurrence, bool generateOwners, DefaultableBoolean allowAllDayEvents,
			int maxDurationMinutes, int ownerCount)
		{
			if (calendarInfo == null)
				throw new ArgumentNullException("calendarInfo");
			Random random = new Random(1);
			int days = Math.Max(1, (int)(endDate.Date - startDate.Date).TotalDays);
			int maxMinutes = Math.Max(30, maxDurationMinutes);
			Owner[] owners = new Owner[generateOwners ? Math.Max(0, ownerCount) : 0];
			for (int i = 0; i < owners.Length; i++)
			{
				owners[i] = calendarInfo.Owners.Add("Owner" + (i + 1), "Owner " + (i + 1));
				owners[i].WorkingHourTimeSlotAppearance.BackColor = OwnerColors[i % OwnerColors.Length];
			}
			for (int i = 0; i < appointmentCount; i++)
			{
				DateTime start = startDate.Date.AddDays(random.Next(days)).AddHours(8 + random.Next(10)).AddMinutes(30 * random.Next(2));
				DateTime end = start.AddMinutes(30 * (1 + random.Next(maxMinutes / 30)));
				Appointment appointment = calendarInfo.Appointments.Add(start, end, Subjects[random.Next(Subjects.Length)]);
				if (owners.Length > 0)
					appointment.OwnerKey = owners[i % owners.Length].Key;
			}
			for (int i = 0; i < allDayEventCount; i++)
			{
				DateTime day = startDate.Date.AddDays(random.Next(days));
				Appointment appointment = calendarInfo.Appointments.Add(day, day.AddDays(1), Subjects[random.Next(Subjects.Length)]);
				appointment.AllDayEvent = true;
				if (owners.Length > 0)
					appointment.OwnerKey = owners[i % owners.Length].Key;
			}
		}
	}
}
