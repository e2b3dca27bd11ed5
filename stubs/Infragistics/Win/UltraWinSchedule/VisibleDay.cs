// Stand-in for the vendor control library (not its code): a day a day view shows.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	/// <summary>
	/// A day view's day, kept at midnight, selected while that view's selected days contain it.
	/// </summary>
	public class VisibleDay : Infragistics.Shared.ISelectableItem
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

		bool Infragistics.Shared.ISelectableItem.IsDraggable { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsSelectable { get { return true; } }
		bool Infragistics.Shared.ISelectableItem.IsSelected { get { return this.Selected; } }
		bool Infragistics.Shared.ISelectableItem.IsTabStop { get { return false; } }
	}
}
