// Stand-in for the vendor control library (not its code): the element of one day in a month of a multi-month calendar.
namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti
{
	public class DayUIElement : UIElement
	{
		internal DayUIElement(UIElement parent, Day day, bool isTrailingDay)
			: base(parent)
		{
			this.Day = day;
			this.PrimaryContext = day;
			this.IsTrailingDay = isTrailingDay;
		}

		public Day Day { get; private set; }

		public System.DateTime Date
		{
			get { return this.Day.Date; }
		}

		/// <summary>Whether the day belongs to the month before or after the one it is shown in.</summary>
		public bool IsTrailingDay { get; private set; }

		/// <summary>A day's element also gives its date as a context.</summary>
		internal override object GetOwnContext(System.Type type)
		{
			return base.GetOwnContext(type) ?? (type.IsInstanceOfType(this.Date) ? (object)this.Date : null);
		}
	}
}
