// Stand-in for the vendor control library (not its code): a selectable item standing for a day of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public class DaySelectableItemProxy : Infragistics.Shared.ISelectableItem
	{
		public DaySelectableItemProxy(Day day)
		{
			this.Day = day;
		}

		public Day Day { get; private set; }

		bool Infragistics.Shared.ISelectableItem.IsDraggable { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsSelectable { get { return this.Day.Enabled; } }
		bool Infragistics.Shared.ISelectableItem.IsSelected { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsTabStop { get { return false; } }
	}
}
