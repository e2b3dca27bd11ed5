// Stand-in for the vendor control library (not its code): a note on a date of a calendar.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Note
	{
		public Note(DateTime date, string description)
		{
			this.Date = date;
			this.Description = description;
		}

		public DateTime Date { get; set; }
		public string Description { get; set; }

		private Appearance appearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
		public Owner Owner { get; set; }
		/// <summary>The key of the data row the note was made from.</summary>
		public object DataKey { get; set; }

		/// <summary>The day the note is on.</summary>
		public Day Day
		{
			get { return new Day(this.Date); }
		}
	}
}
