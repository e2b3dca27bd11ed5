// Stand-in for the vendor control library (not its code): the date buttons of a calendar combo.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule.CalendarCombo
{
	public class DateButtonsCollection : Collection<DateButton>
	{
		/// <summary>Adds a new button of the type and returns it.</summary>
		public DateButton Add(UltraWinSchedule.DateButtonType type)
		{
			DateButton button = new DateButton { Type = type };
			this.Add(button);
			return button;
		}
	}
}
