// Stand-in for the vendor control library (not its code): a selectable item standing for a week of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public class WeekSelectableItemProxy : Infragistics.Shared.ISelectableItem
	{
		public WeekSelectableItemProxy(Week week)
		{
			this.Week = week;
		}

		public Week Week { get; private set; }

		bool Infragistics.Shared.ISelectableItem.IsDraggable { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsSelectable { get { return this.Week.Enabled; } }
		bool Infragistics.Shared.ISelectableItem.IsSelected { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsTabStop { get { return false; } }
	}
}
