// Stand-in for the vendor control library (not its code): a day a day view shows.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class VisibleDay : Infragistics.Win.ISelectableItem
	{
		internal VisibleDay(UltraDayView dayView, DateTime date)
		{
			this.DayView = dayView;
			this.Date = date.Date;
		}

		public UltraDayView DayView { get; private set; }
		public DateTime Date { get; private set; }

		public bool Selected
		{
			get { return this.DayView.SelectedVisibleDays.Contains(this); }
		}

		bool Infragistics.Win.ISelectableItem.IsDraggable { get { return false; } }
		bool Infragistics.Win.ISelectableItem.IsSelectable { get { return true; } }
		bool Infragistics.Win.ISelectableItem.IsSelected { get { return this.Selected; } }
		bool Infragistics.Win.ISelectableItem.IsTabStop { get { return false; } }
	}
}
