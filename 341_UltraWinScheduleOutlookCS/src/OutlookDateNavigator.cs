namespace UltraWinSchedule_Outlook_CS
{
	using System;
	using System.Collections;
	using System.Drawing;
	using System.Windows.Forms;
	using Infragistics.Win;
	using Infragistics.Win.UltraWinSchedule;
	using Infragistics.Shared;
	using Day = Infragistics.Win.UltraWinSchedule.Day;

	/// <summary>
	/// A pre-configured UltraMonthViewMulti control used in multi-month
	/// view mode on the <see cref="OutlookCalendarPane"/> control.
	/// </summary>
	public class OutlookDateNavigator : Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti, ISelectionManager
	{
		#region Member Variables

		/// <summary>
		/// The pivot holds a Day or a Week, or null after an item of another kind. Its type decides
		/// whether ranges are built from days or from whole weeks, and which items
		/// IsItemSelectableWithCurrentSelection accepts.
		/// </summary>
		private ISelectableItem pivotItem;

		private ArrayList initialSelection;

		/// <summary>
		/// This records the kind of the last select or unselect in the current gesture. OnMouseUp
		/// reads it to choose which pane event to raise, then resets it to None.
		/// </summary>
		private DateSelectionType lastDateSelectionType;

		/// <summary>
		/// This is true from SetPivotItem until mouse up.
		/// </summary>
		private bool isInDragSelectMode;
		/// <summary>
		/// This is true while a day drag has turned into week selection.
		/// </summary>
		private bool isInTranslationMode;

		#endregion // Member Variables

		#region Constructor

		/// <summary>
		/// Constructor for OutlookDateNavigator.
		/// </summary>
		public OutlookDateNavigator() : base()
		{
			// The pivot item starts as the active day, or the day object
			// that represents the current date.
			// The pivot item determines how the month view will select
			// multiple dates when the user drags over the calendar.
			// It also determines whether item selection is clipped to 
			// a single week (when the pivot is set to the day object containing the
			// start date) or can span multiple weeks (when the pivot
			// item is set to a week object).
			//
			this.pivotItem = 
				(this.CalendarInfo.ActiveDay != null) ?
				this.CalendarInfo.ActiveDay : 
				this.CalendarInfo.GetDay(DateTime.Today, true);
		}

		#endregion // Constructor

		#region Base Overridden Methods

		/// <summary>
		/// Overridden. Called by the framework when the mouse button is pressed 
		/// while the mouse is over this control. 
		/// </summary>
		/// <param name="e">MouseEventArgs that contains information about the mouse event. </param>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			// Clear existing selection, if mouse clicked somewhere in the month view and
			// the Ctrl key is not pressed.
			//
			if ((this.GetMonthFromPoint(e.X, e.Y) != null) &&
				e.Button == MouseButtons.Left && 
				(Control.ModifierKeys & Keys.Control) == 0)
			{
				// Only a left click inside a month clears the selection. Clicks outside any month,
				// or with Ctrl held, keep the existing ranges so the base handling can add to
				// them.
				this.SelectedDateRanges.Clear();
			}

			// Then call the base class to handle the event.
			//
			base.OnMouseDown(e);
		}

		#endregion // Base Overridden Methods
		
		#region ISelectionManager Implementation

		#region IsSelectionManager Methods and Properties

		#region ActivateItem

		/// <summary>
		/// For day or week items, false is returned after any ActiveDay update, so the selection
		/// itself is left to the select and range methods. Only days move ActiveDay; weeks leave it
		/// unchanged.
		/// </summary>
		bool ISelectionManager.ActivateItem(Infragistics.Shared.ISelectableItem item)
		{
			DaySelectableItemProxy dayProxy = item as DaySelectableItemProxy;
			WeekSelectableItemProxy weekProxy = item as WeekSelectableItemProxy;
			Day dayItem = (dayProxy != null) ? dayProxy.Day : item as Day;
			Week weekItem = (weekProxy != null) ? weekProxy.Week : item as Week;

			if ((dayItem != null) || (weekItem != null))
			{
				if (dayItem != null)
				{
					this.CalendarInfo.ActiveDay = dayItem;
				}

				// Pick up the activation and do nothing with it 
				// (except prevent ISelectionManager.SelectItem from being called).
				//
				return false;
			}
			else
			{
				// Item is not a day or a week object, so let the ISelectionManager.SelectItem method be called.
				//
				return true;
			}
		}

		#endregion // ActivateItem

		#region SelectItem

		bool ISelectionManager.SelectItem(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection)
		{
			DaySelectableItemProxy dayProxy = item as DaySelectableItemProxy;
			WeekSelectableItemProxy weekProxy = item as WeekSelectableItemProxy;
			Day dayItem = (dayProxy != null) ? dayProxy.Day : item as Day;
			Week weekItem = (weekProxy != null) ? weekProxy.Week : item as Week;

			if ((dayItem != null) || (weekItem != null))
			{
				// If Day selection is maxed out (14 days) or Week selection is maxed out (42 days), 
				// don't allow further selection.
				//
				if (dayItem != null && this.SelectedDateRanges.SelectedDaysCount == 14)
					return false;
				// 14 is two weeks and 42 is six weeks of seven days. Once the cap is reached this
				// returns before FireBeginDateSelection, so the pane sees no new selection start.
				if (weekItem != null && this.SelectedDateRanges.SelectedDaysCount == 42)
					return false;

				// Raise the event indicating that a new selection is starting.
				//
				this.OutlookCalendarPane.FireBeginDateSelection();

				// If the clearExistingSelection value is set to true, clear
				// any existing selection before clicked dates are selected.
				//
				if (clearExistingSelection)
				{
					this.SelectedDateRanges.Clear();
				}

				if (dayItem != null)
				{
					// Instead of adding a date range to the SelectedDateRanges
					// collection, set the IsSelected property to true for the
					// day object. The Day object has a Date property, and so the
					// day and the date pointed to are inherently the same.
					// Using the SelectedInAlternateDateRanges property allows
					// the month view to hold a selection of dates (SelectedDateRanges)
					// and a selection of individual day objects 
					// (SelectedInAlternateDateRanges) in memory for possible restoration
					// later. The SelectedInAlternateDateRanges property for a Day object
					// can be used only in conjunction with a month view control.
					//
					dayItem.SelectedInAlternateDateRanges = true;
				}
				else if (weekItem != null)
				{
					// When a Week object is clicked, add the FirstDate and LastDate
					// of the Week object to the memory collection.
					//
					this.SelectedDateRanges.Add(weekItem.FirstDate, weekItem.LastDate);
				}

				// Keep track of the fact that a Day or a Week was clicked.
				//
				this.lastDateSelectionType = 
					(dayItem != null) ? DateSelectionType.Day : DateSelectionType.Week;

				// The selection has been handled here; the day or week selected
				// events are raised when the mouse button is released.
				// 
				return true;
			}
			else // if the item is not a day or week, do nothing
			{
				return false;
			} 			
		}

		#endregion // SelectItem

		#region UnselectItem

		bool ISelectionManager.UnselectItem(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection)
		{
			DaySelectableItemProxy dayProxy = item as DaySelectableItemProxy;
			WeekSelectableItemProxy weekProxy = item as WeekSelectableItemProxy;
			Day dayItem = (dayProxy != null) ? dayProxy.Day : item as Day;
			Week weekItem = (weekProxy != null) ? weekProxy.Week : item as Week;

			// If more days are selected than a day selection allows (14 days),
			// don't allow a day object to be unselected.
			//
			if ((this.SelectedDateRanges.SelectedDaysCount > 14) 
				&& (dayItem != null))
				return false;

			if ((dayItem != null) || (weekItem != null))
			{
				// We are starting a new selection, so raise the event to 
				// reset any dates currently selected in the calendar.
				//
				this.OutlookCalendarPane.FireBeginDateSelection();

				// If the clearExistingSelection value is set to true, clear
				// any existing selection before clicked dates are unselected.
				//
				if (clearExistingSelection)
				{
					this.SelectedDateRanges.Clear();
				}

				// When a Day object is clicked, set the SelectedInAlternateDateRanges
				// property to false for the day. Using the SelectedInAlternateDateRanges.
				// property for a Day object allows the month view to hold
				// collection of dates (SelectedDateRanges) and a selection 
				// of individual day objects (SelectedInAlternateDateRanges) in 
				// memory for possible restoration later. The SelectedInAlternateDateRanges 
				// property for a Day object can be used only in conjunction with a month 
				// view control.
				//
				if (dayItem != null)
				{
					dayItem.SelectedInAlternateDateRanges = false;
				}
				else if (weekItem != null)
				{
					// When a Week object is clicked, remove the FirstDate and LastDate
					// of the Week object from the memory collection.
					//
					this.SelectedDateRanges.Remove(weekItem.FirstDate, weekItem.LastDate);
				}

				// Keep track of the fact that a Day or a Week was clicked.
				//
				this.lastDateSelectionType = 
					(dayItem != null) ? DateSelectionType.Day : DateSelectionType.Week;

				// The unselection has been handled here; the day or week selected
				// events are raised when the mouse button is released.
				// 
				return true;
			}
			else
			{
				return false;
			}
		}

		#endregion // UnselectItem

		#region SelectRange

		bool ISelectionManager.SelectRange(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection)
		{
			DaySelectableItemProxy dayProxy = item as DaySelectableItemProxy;
			WeekSelectableItemProxy weekProxy = item as WeekSelectableItemProxy;
			Day dayItem = (dayProxy != null) ? dayProxy.Day : item as Day;
			Week weekItem = (weekProxy != null) ? weekProxy.Week : item as Week;

			// Set a flag that we need to be in a special translation mode for this calendar.
			//
			if(!isInTranslationMode)
				this.isInTranslationMode = 
					((dayItem != null) && 
					this.isInDragSelectMode &&
					(this.SelectedDateRanges.SelectedDaysCount > 7));

			// The translation flag set above latches: it stays true for the rest of the drag, even
			// if the pointer moves back under seven days, until ISelectionManager.OnMouseUp clears
			// it. While it is set, day drags select whole weeks and are capped at 42 days instead
			// of 14.
			if ((dayItem != null) || (weekItem != null))
			{
				// Raise the event indicating we are starting a new date selection.
				//
				this.OutlookCalendarPane.FireBeginDateSelection();

				// If the clearExistingSelection value is set to true, clear
				// any existing selection before clicked dates are selected.
				//
				if (clearExistingSelection)
				{
					this.SelectedDateRanges.Clear();
				}

				// These defaults stay if the pivot is not a Day, so a day drag without a Day pivot
				// adds a range of just today.
				DateTime startDate = DateTime.Today;
				DateTime endDate = DateTime.Today;

				if (dayItem != null)
				{
					// Check for special translation selection mode for drag selecting Day objects
					// where you pass two weeks worth of dates, causing the selection to transition
					// to Week selection mode
					//
					if(isInTranslationMode)
					{
						// Get the week of the pivot day.
						//
						Week week1 = (this.pivotItem as Day).Week;
						// The Week object is simply the week belonging to the day clicked.
						//
						Week week2 = dayItem.Week;

						// Get the start and end dates to be used in the selection of weeks.
						//
						GetStartAndEndDateFromWeeks(week1, week2, out startDate, out endDate);
					}
					else
					{
						// Cast the pivot item to a Day object.
						//
						Day d1 = this.pivotItem as Day;
						// If the pivot is not a Day, the start and end dates keep their defaults
						// of today.
						if (d1 != null)
						{
							// Use the date of the pivot item and the day object as the
							// start and end dates to define a range of dates. The control
							// normally handles the selection as long as you allow certain
							// selection operations to return and do nothing (return false),
							// eventually letting the control select the correct ranges.
							// In this sample, no Day objects are actually set to IsSelected=true,
							// and (except for in isInTransition mode), no dates are added to
							// the select date range collection, only to the alternate collection,
							// which is the mechanism for setting individual dates to be selected
							// but not adding the entire date range in which they exist to the
							// select date range collection.
							//
							startDate = d1.Date;
							endDate = dayItem.Date;
						}
					}
				}
				else if (weekItem != null)
				{
					// Cast the pivot item to a Week object.
					//
					Week w1 = this.pivotItem as Week;
					// Use the dates obtained from the start and end weeks.
					//
					GetStartAndEndDateFromWeeks(w1, weekItem, out startDate, out endDate);
				}

				// Check to see if the resulting selection is too large.
				// If it is, then truncate it at the max days.
				//
				TimeSpan totalSelectedDateSpan = endDate.Subtract(startDate);
				// Day ranges are capped at 14 days, and week ranges, including translated day
				// drags, at 42.
				int maxSelectableDays = 14;
			
				if ((weekItem != null) || isInTranslationMode)
					maxSelectableDays = 42;

				// If the total selected days are greater than the max days, then
				// truncate the selection before the range is entered into the
				// SelectedDateRanges collection.
				if ((int)totalSelectedDateSpan.TotalDays >= maxSelectableDays)
					endDate = startDate.AddDays(maxSelectableDays - 1);

				// Add the range in to the memory collection.
				//
				this.SelectedDateRanges.Add(startDate, endDate);
				// In translation mode a day drag is reported to the pane as a week selection,
				// because the range now covers whole weeks.
				if ((weekItem != null) || isInTranslationMode)
					this.lastDateSelectionType = DateSelectionType.Week;
				else
					this.lastDateSelectionType = DateSelectionType.Day;

				// The selection has been handled here; the day or week selected
				// events are raised when the mouse button is released.
				// 
				return true;
			}
			else
			{
				return false;
			}
		}

		#endregion // SelectRange

		#region UnselectRange

		bool ISelectionManager.UnselectRange(Infragistics.Shared.ISelectableItem item, bool clearExistingSelection)
		{
			DaySelectableItemProxy dayProxy = item as DaySelectableItemProxy;
			WeekSelectableItemProxy weekProxy = item as WeekSelectableItemProxy;
			Day dayItem = (dayProxy != null) ? dayProxy.Day : item as Day;
			Week weekItem = (weekProxy != null) ? weekProxy.Week : item as Week;

			if ((dayItem != null) || (weekItem != null))
			{
				// Raise the event indicating we are starting a new date selection.
				//
				this.OutlookCalendarPane.FireBeginDateSelection();

				// If the clearExistingSelection value is set to true, clear
				// any existing selection before clicked dates are unselected.
				//
				if (clearExistingSelection)
				{
					this.SelectedDateRanges.Clear();
				}

				// For Day and Week selection operations within the same single row, the
				// same process is is conducted. To determine the correct range of days 
				// to select, take the pivot item and the current item and obtain the range
				// that lies between the pivot item date and the current item date. The
				// range is then added to the SelectedDateRanges collection.
				// 
				if (dayItem != null)
				{
					Day pivotDay = this.pivotItem as Day;
					// The range runs from the pivot date to the current date in whatever order
					// they come, with no cap applied.
					SelectedDateRanges.Add(pivotDay.Date, dayItem.Date);
				}
				else if (weekItem != null)
				{
					Week w1 = this.pivotItem as Week;
					SelectedDateRanges.Add(w1.FirstDate, weekItem.LastDate);
				}

				if ((weekItem != null) || isInTranslationMode)
					this.lastDateSelectionType = DateSelectionType.Week;
				else
					this.lastDateSelectionType = DateSelectionType.Day;

				// The unselection has been handled here; the day or week selected
				// events are raised when the mouse button is released.
				// 
				return true;
			}
			else
				return false;
		}

		#endregion // UnselectRange
	
		#region SetPivotItem

		void ISelectionManager.SetPivotItem(Infragistics.Shared.ISelectableItem item, bool isRangeSelect)
		{
			// This is set for every pivot call, including range selects, and is cleared only in
			// ISelectionManager.OnMouseUp. SelectRange reads it to decide whether to enter
			// translation mode.
			this.isInDragSelectMode = true;

			// When simple selecting the pivot item must reset on every mouseDown.
			if( !isRangeSelect )
			{
				DaySelectableItemProxy dayProxy = item as DaySelectableItemProxy;
				WeekSelectableItemProxy weekProxy = item as WeekSelectableItemProxy;
				Day dayItem = (dayProxy != null) ? dayProxy.Day : item as Day;
				Week weekItem = (weekProxy != null) ? weekProxy.Week : item as Week;

				if (dayItem != null)
				{
					// If this is not already a day, then clear the current
					// selection so that the single date can be selected.
					//
					if (!(this.pivotItem is Day))
					{
						// A day click after a week pivot discards the week ranges, so day and week
						// selections never mix. Repeated day clicks keep what is already selected.
						this.SelectedDateRanges.Clear();
					}

					// Always make the clicked item the pivot item, whether
					// it is clicked on is a day or a week.
					//
					this.pivotItem = dayItem; 
				}
				else if (weekItem != null)
				{
					// Clear the selection and set the pivot item to the Week object.

					if (!(this.pivotItem is Week))
					{
						// Likewise, a week click after a day pivot discards the day selection.
						this.SelectedDateRanges.Clear();
					}

					this.pivotItem = weekItem; 
				}
				else
				{
					// Any other item leaves no pivot, and GetPivotItem then returns null.
					this.pivotItem = null;
				}
			}
		}

		#endregion // SetPivotItem

		#region GetPivotItem

		ISelectableItem ISelectionManager.GetPivotItem(Infragistics.Shared.ISelectableItem item)
		{
			// You must return the pivot item, which was set in ISelectionManager.SetPivotItem.
			//
			return this.pivotItem;
		}

		#endregion // GetPivotItem

		#region OnMouseUp

		void ISelectionManager.OnMouseUp(ref MouseMessageInfo msginfo)
		{
			this.isInDragSelectMode = false;
			// Resetting both flags here makes the next gesture start in plain day mode.
			this.isInTranslationMode = false;

			OutlookCalendarPane outlookCalPane = this.OutlookCalendarPane;
			if (outlookCalPane != null)
			{
				if (this.lastDateSelectionType == DateSelectionType.Day)
				{
					outlookCalPane.FireDaySelectedEvent();
				}
				else if (this.lastDateSelectionType == DateSelectionType.Week)
				{
					outlookCalPane.FireWeekSelectedEvent();
				}

				// Raise an event indicating that the user has finished the date
				// selection operation.
				//
				this.OutlookCalendarPane.FireEndDateSelection();
			}

			// The reset happens even when no pane is found, so a stale type cannot carry into the
			// next gesture.
			this.lastDateSelectionType = DateSelectionType.None;
		}

		#endregion // OnMouseUp

		#region IsMaxSelectedItemsExceeded

		bool ISelectionManager.IsMaxSelectedItemsExceeded(Infragistics.Shared.ISelectableItem item)
		{
			// The selection limits are enforced in the select methods,
			// so the maximum is never reported as exceeded here.
			//
			return false;
		}

		#endregion // IsMaxSelectedItemsExceeded

		#region ClearInitialSelection

		void ISelectionManager.ClearInitialSelection()
		{
			if (this.initialSelection != null)
				this.initialSelection.Clear();
		}

		#endregion // ClearInitialSelection

		#region SetInitialSelection

		void ISelectionManager.SetInitialSelection(Infragistics.Shared.ISelectableItem item)
		{
			// The list is created on first use and refilled on each call. It holds the ranges
			// present when the selection gesture began.
			if (this.initialSelection == null)
			{
				this.initialSelection = new ArrayList();
			}
			this.initialSelection.Clear();
			foreach(DateRange dateRange in this.SelectedDateRanges)
			{
				this.initialSelection.Add(dateRange);
			} 
		}

		#endregion // SetInitialSelection

		#region GetSelectionStrategy

		ISelectionStrategy ISelectionManager.GetSelectionStrategy(Infragistics.Shared.ISelectableItem item)
		{
			// Return the selection strategy of the base control.
			//
			return this.SelectionStrategy;
		}

		#endregion // GetSelectionStrategy

		#region IsItemSelectableWithCurrentSelection

		bool ISelectionManager.IsItemSelectableWithCurrentSelection(Infragistics.Shared.ISelectableItem item)
		{
			// Return false if the pivot item is a day and the item being evaluated is 
			// a week. If this is done, then you can stop the user from selecting
			// across multiple rows after having selected a single day. 
			// You can use this for other purposes as well.
			//
			if ((this.pivotItem is Day) && (item is Week))
				return false;

			// Return false if the pivot item is a week and the item being evaluated is 
			// a day. If this is done, then you can stop the user from selecting
			// only one day in a single row after having selected across multiple rows. 
			if ((this.pivotItem is Week) && (item is Day))
				return false;

			return true;
		}

		#endregion // IsItemSelectableWithCurrentSelection

		#region GetControl

		Control ISelectionManager.GetControl()
		{
			// The control returned is the inner month calendar, not this navigator.
			return this.MonthCalendarControl;
		}

		#endregion // GetControl

		#region ItemNearestPoint

		ISelectableItem ISelectionManager.ItemNearestPoint(Point point, Infragistics.Shared.ISelectableItem item)
		{
			// With no visible months or no item there is nothing to hit-test, so null is returned.
			if (this.VisibleMonths.Count == 0 || 
				item == null)
				return null;

			DaySelectableItemProxy dayProxy = item as DaySelectableItemProxy;
			WeekSelectableItemProxy weekProxy = item as WeekSelectableItemProxy;
			Day dayItem = (dayProxy != null) ? dayProxy.Day : item as Day;
			Week weekItem = (weekProxy != null) ? weekProxy.Week : item as Week;

			// You must return the object based on what kind of object is being clicked on.
			//
			if (dayItem != null)
			{
				// Use the built-in functionality provided in the UltraMonthViewMulti
				// control to calculate and return the day that was clicked.
				//
				return this.DayNearestPoint(point, this.CalendarControlUIElement(), this.pivotItem);
			}
			else if (weekItem != null)
			{
				// Use the built-in functionality provided in the UltraMonthViewMulti
				// control to calculate and return the week that was clicked.
				//
				return this.WeekNearestPoint(point, this.CalendarControlUIElement());
			}
			else
				return null;
		}

		#endregion // ItemNearestPoint

		#region DoDragScrollVertical

		void ISelectionManager.DoDragScrollVertical(int timerInterval)
		{
			// Vertical drag scrolling is not supported.
			//
		}

		#endregion // DoDragScrollVertical

		#region DoDragScrollHorizontal

		void ISelectionManager.DoDragScrollHorizontal(int timerInterval)
		{
			// Horizontal drag scrolling is not supported.
			//
		}

		#endregion // DoDragScrollHorizontal

		#region DoesDragNeedScrollVertical

		bool ISelectionManager.DoesDragNeedScrollVertical(Point MouseLoc, ref int timerInterval)
		{
			// Return false to defeat this functionality.
			//
			return false;
		}

		#endregion // DoesDragNeedScrollVertical

		#region DoesDragNeedScrollHorizontal

		bool ISelectionManager.DoesDragNeedScrollHorizontal(Point MouseLoc, ref int timerInterval)
		{
			// Return false to defeat this functionality.
			//
			return false;
		}

		#endregion // DoesDragNeedScrollHorizontal

		#region EnterSnakingMode

		void ISelectionManager.EnterSnakingMode(Infragistics.Shared.ISelectableItem item)
		{
			// In this sample, we don't actually need to code this.
			//
		}

		#endregion // EnterSnakingMode

		#region TranslateItem

		void ISelectionManager.TranslateItem(ref Infragistics.Shared.ISelectableItem item)
		{
			// In this sample, we don't actually need to code this.
			//
		}

		#endregion // TranslateItem

		#region OnDragStart

		bool ISelectionManager.OnDragStart(Infragistics.Shared.ISelectableItem item, Point mousePosition)
		{
			// No special code is needed; return true to continue with dragging.
			//
			return true;
		}

		#endregion // OnDragStart

		#region OnDragMove

		void ISelectionManager.OnDragMove(ref MouseMessageInfo msginfo)
		{
			// Do nothing.
			//
		}

		#endregion // OnDragMove

		#region OnDragEnd

		void ISelectionManager.OnDragEnd(bool cancelled)
		{
			// Do nothing.
			//
		}

		#endregion // OnDragEnd
		#endregion // ISelectionManager Implementation

		#endregion // IsSelectionManager Methods and Properties

		#region Properties

		#region Private

		#region SelectedDateRanges

		/// <summary>
		/// Every Clear, Add and Remove in this class acts on
		/// CalendarInfo.AlternateSelectedDateRanges, not on the control's own SelectedDateRanges
		/// property, which this private member hides by name.
		/// </summary>
		private SelectedDateRanges SelectedDateRanges
		{
			get
			{
				return this.CalendarInfo.AlternateSelectedDateRanges;
			}
		}

		#endregion // SelectedDateRanges

		#endregion // Private 

		#endregion // Properties

		#region Methods

		#region Private

		#region GetStartAndEndDateFromWeeks

		private void GetStartAndEndDateFromWeeks(Week week1, Week week2, out DateTime startDate, out DateTime endDate)
		{
			// Two different weeks are passed in, a first week and a second week.
			// The first week represents where the selection operations started,
			// and the second week represents where the selection operation ends.
			// If these are equal, set the start and end dates to the first
			// and last dates in the week.
			//
			startDate = DateTime.Today;
			endDate = DateTime.Today;

			// SelectRange passes the pivot item cast to Week. A week range therefore needs a Week
			// pivot, or this throws ArgumentNullException.
			if (week1 == null || week2 == null)
				throw new System.ArgumentNullException();

			// Weeks are compared by FirstDate, so the result always runs from the earlier week's
			// first date to the later week's last date, whichever way the drag went. Example: a
			// pivot week of the 10th to the 16th and a current week of the 3rd to the 9th give the
			// 3rd to the 16th.
			if (week1.FirstDate == week2.FirstDate) 
			{
				startDate = week1.FirstDate;
				endDate = week1.LastDate;
			}
			else if (week1.FirstDate < week2.FirstDate)
			{
				// If the first week's first date is less than the second week's first
				// date, it means we are a bit after the pivot item. To set up the 
				// days in the range correctly, the start date is set to the first date
				// of the first week, and the end date is set to the last date of the
				// second week.
				//
				startDate = week1.FirstDate;
				endDate = week2.LastDate;
			}
			else
			{
				// If the first week's first date is greater than the second week's first
				// date, it means we are a bit before the pivot item. To set up the 
				// days in the range correctly, the start date is set to the first date
				// of the second week, and the end date is set to the last date of the
				// first week.
				//
				startDate = week2.FirstDate;
				endDate = week1.LastDate;
			}
		}

		#endregion // GetStartAndEndDateFromWeeks
		#region OutlookCalendarPane
		private UltraWinSchedule_Outlook_CS.OutlookCalendarPane OutlookCalendarPane
		{
			get
			{
				Control parent = this.Parent;

				// This walks up the parent chain and returns the nearest OutlookCalendarPane
				// ancestor, or null when the navigator is not hosted inside one.
				while (parent != null)
				{
					if (parent is OutlookCalendarPane)
						return parent as OutlookCalendarPane;
			
					parent = parent.Parent;
				}

				return null;
			}
		}
		#endregion // OutlookCalendarPane
		#endregion // Private
		#endregion // Methods

		#region Enums

		// DateSelectionType enum
		//
		private enum DateSelectionType    
		{
			/// <summary>
			/// None means no select or unselect call happened since the last mouse up. In that case
			/// OnMouseUp raises only the end-of-selection event.
			/// </summary>
			None,
			Day,
			Week
		}

		#endregion // Enums
	}
 
	#region Delegates

	/// <summary>
	/// Provides the event handler types for the event that is raised when a day object
	/// in a calendar is selected.
	/// </summary>
	public delegate void DaySelectedEventHandler( object sender, EventArgs e );
 
	/// <summary>
	/// Provides the event handler types for the event that is raised when a week object
	/// in a calendar is selected.
	/// </summary>
	public delegate void WeekSelectedEventHandler( object sender, EventArgs e );
    #endregion // Delegates

}
