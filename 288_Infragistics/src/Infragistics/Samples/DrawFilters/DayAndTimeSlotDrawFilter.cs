using System;

using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.MonthViewMulti;
using Infragistics.Win.UltraWinSchedule.MonthViewSingle;
using Infragistics.Win.UltraWinSchedule.DayView;
using Infragistics.Win.UltraWinSchedule.WeekView;

using Color = System.Drawing.Color;
using SystemColors = System.Drawing.SystemColors;
using MonthViewMulti = Infragistics.Win.UltraWinSchedule.MonthViewMulti;
using MonthViewSingle = Infragistics.Win.UltraWinSchedule.MonthViewSingle;
using WeekView = Infragistics.Win.UltraWinSchedule.WeekView;
using DayView = Infragistics.Win.UltraWinSchedule.DayView;

namespace Infragistics.Samples.DrawFilters
{
	#region DayAndTimeSlotDrawFilter
	/// <summary>
	/// Draw filter that changes the appearance of day and time-slot areas
	/// </summary>
	public class DayAndTimeSlotDrawFilter : Infragistics.Win.IUIElementDrawFilter
	{
		#region GetPhasesToFilter

		/// <summary>
		/// Only the six day and time-slot element types are filtered, and only before drawing, so
		/// DrawElement and GetDate see no other element type.
		/// </summary>
		public Infragistics.Win.DrawPhase GetPhasesToFilter(ref Infragistics.Win.UIElementDrawParams drawParams)
		{
			if (
				drawParams.Element is Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement ||
				drawParams.Element is Infragistics.Win.UltraWinSchedule.MonthViewSingle.DayNumberUIElement ||
				drawParams.Element is Infragistics.Win.UltraWinSchedule.WeekView.DayNumberUIElement ||
				drawParams.Element is Infragistics.Win.UltraWinSchedule.MonthViewSingle.DayUIElement ||
				drawParams.Element is Infragistics.Win.UltraWinSchedule.WeekView.DayUIElement ||
				drawParams.Element is Infragistics.Win.UltraWinSchedule.DayView.TimeSlotUIElement)
			{
				return DrawPhase.BeforeDrawElement;
			}

			return DrawPhase.None;
		}
		#endregion GetPhasesToFilter

		#region DrawElement

		public bool DrawElement(Infragistics.Win.DrawPhase drawPhase, ref Infragistics.Win.UIElementDrawParams drawParams)
		{
			// Get the element's Date
			DateTime date = GetDate(drawParams.Element);

			// Lastly, set the appearance of the element based on the date.
			InitAppearance(ref drawParams, date);

			// Returning false lets the element draw normally with the appearance changed above.
			return false;
		}
		#endregion DrawElement

		#region InitAppearance

		private static void InitAppearance(ref Infragistics.Win.UIElementDrawParams drawParams, DateTime date)
		{
			// If this is a TimeSlotUIElement in the day view...
			if (drawParams.Element is DayView.TimeSlotUIElement)
			{
				DayView.TimeSlotUIElement slotUIElem = (DayView.TimeSlotUIElement)drawParams.Element;
				// The TimeSlot context is used without a null check, so every filtered time slot
				// must carry one.
				TimeSlot ts = slotUIElem.GetContext(typeof(TimeSlot), true) as TimeSlot;
				UltraCalendarInfo calInfo = ts.DayView.CalendarInfo;

				// If the element is selected, set the back color to highlight highlight color...
				if (slotUIElem.SelectableItem != null && slotUIElem.SelectableItem.IsSelected)
				{
					drawParams.AppearanceData.BackColor = Color.FromArgb(200, SystemColors.Highlight);
				}
					// Otherwise, if the date is during working hours, make the 
					// appearance AntiqueWhite, otherwise make it Bisque
				else
				{
					if (IsWorkingHour(date, calInfo))
						drawParams.AppearanceData.BackColor = Color.AntiqueWhite;
					else
						drawParams.AppearanceData.BackColor = Color.Bisque;
				}
			}
				// All other filtered elements display a Date
			else
			{
				UIElement elem = drawParams.Element;

				bool isDayNumberUIElement = elem is MonthViewSingle.DayNumberUIElement || elem is WeekView.DayNumberUIElement;
				// This is true when the month's parity differs from the current month's, so
				// colours alternate relative to today. If today is in June, March gets
				// BlanchedAlmond and April gets LightGoldenrodYellow.
				bool isOddMonth = date.Month % 2 != DateTime.Today.Month % 2;
				ISelectableItem selectElem = drawParams.Element.SelectableItem;

				// Selection colours apply only to day numbers and multi-month days. Selected
				// MonthViewSingle and WeekView day bodies keep the Sienna month colouring.
				if (selectElem != null && selectElem.IsSelected && (isDayNumberUIElement || elem is MonthViewMulti.DayUIElement))
				{
					drawParams.AppearanceData.ForeColor = SystemColors.HighlightText;
					drawParams.AppearanceData.BackColor = Color.FromArgb(200, SystemColors.Highlight);
				}
				else
				{
					drawParams.AppearanceData.ForeColor = Color.Sienna;

					if (isOddMonth)
						drawParams.AppearanceData.BackColor = Color.BlanchedAlmond;
					else
						drawParams.AppearanceData.BackColor = Color.LightGoldenrodYellow;
				}
			}
		}
		#endregion InitAppearance

		#region IsWorkingHour
		/// <summary>
		/// Returns true if the specified date occurs within working hours.
		/// </summary>
		/// <param name="date">A date and time value</param>
		/// <param name="calInfo">The <see cref="UltraCalendarInfo"/> instance</param>
		/// <returns>True if the portion of the time within the date parameter is within working hours.</returns>
		private static bool IsWorkingHour(DateTime date, UltraCalendarInfo calInfo)
		{
			Infragistics.Win.UltraWinSchedule.DayOfWeek day = calInfo.DaysOfWeek[date.DayOfWeek];
			if (day.IsWorkDay == false)
				return false;

			// The start bound is inclusive and the end bound exclusive: with a 17:00 end time, a
			// slot starting at 17:00 does not count as working.
			if (date.TimeOfDay < day.WorkDayStartTime.TimeOfDay || date.TimeOfDay >= day.WorkDayEndTime.TimeOfDay)
				return false;

			return true;
		}
		#endregion IsWorkingHour

		#region GetDate

		private static DateTime GetDate(UIElement element)
		{
			if (element is Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement)
			{
				return ((Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement)element).Date;
			}
			else if (element is MonthViewSingle.DayNumberUIElement)
			{
				return ((MonthViewSingle.DayUIElement)element.GetAncestor(typeof(MonthViewSingle.DayUIElement))).Date;
			}
			else if (element is MonthViewSingle.DayUIElement)
			{
				return ((MonthViewSingle.DayUIElement)element).Date;
			}
			else if (element is WeekView.DayNumberUIElement)
			{
				return ((WeekView.DayUIElement)element.GetAncestor(typeof(WeekView.DayUIElement))).Date;
			}
			else if (element is WeekView.DayUIElement)
			{
				return ((WeekView.DayUIElement)element).Date;
			}
			else if (element is DayView.TimeSlotUIElement)
			{
				DayView.TimeSlotUIElement slotUIElem = (DayView.TimeSlotUIElement)element;
				TimeSlot ts = slotUIElem.GetContext(typeof(TimeSlot), true) as TimeSlot;
				// The slot supplies only the time of day, so the date comes from the enclosing
				// day. A slot starting at 09:30 yields that day at 09:30.
				DateTime dayDate = (DateTime)slotUIElem.Parent.GetContext(typeof(DateTime), true);
				DateTime tsTime = ts.StartTime;
				return dayDate.Date.Add(tsTime.TimeOfDay);
			}

			// This is the fallback for other element types; none of the filtered types reach it.
			return DateTime.MinValue;
		}
		#endregion GetDate
	}
	#endregion DayAndTimeSlotDrawFilter
}
