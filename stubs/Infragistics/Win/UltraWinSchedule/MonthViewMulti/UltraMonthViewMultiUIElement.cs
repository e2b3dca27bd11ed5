// Stand-in for the vendor control library (not its code): the element covering a multi-month calendar: a month element for each month shown (MonthDimensions across and down, from the control's first month), each with its header line, a row of day-of-week headers and six weeks of days (with the week number in front when shown).
using System;
using System.Drawing;
using System.Globalization;

namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti
{
	public class UltraMonthViewMultiUIElement : ControlUIElementBase
	{
		internal const int HeaderHeight = 20;
		internal const int WeekNumberWidth = 24;

		public UltraMonthViewMultiUIElement(UltraMonthViewMulti control)
			: base(control, control, false)
		{
		}

		protected override void PositionChildElements()
		{
			this.ChildElements.Clear();
			UltraMonthViewMulti view = this.Control as UltraMonthViewMulti;
			if (view == null)
				return;
			UltraCalendarInfo info = view.CalendarInfo;
			Size dims = view.MonthDimensions.Width > 0 && view.MonthDimensions.Height > 0 ? view.MonthDimensions : new Size(1, 1);
			Rectangle area = this.Rect;
			// Where the resize mode changes the month dimensions with the size, as many months show as fit at the minimum day size.
			if (view.ResizeMode == ResizeMode.ChangeMonthDimensions || view.ResizeMode == ResizeMode.Dynamic)
			{
				Size month = view.GetControlSize(1, 1) - (view.Size - view.ClientSize);
				dims = new Size(Math.Max(1, area.Width / Math.Max(1, month.Width)), Math.Max(1, area.Height / Math.Max(1, month.Height)));
			}
			int monthWidth = area.Width / dims.Width;
			int monthHeight = area.Height / dims.Height;
			System.DayOfWeek firstDay = view.FirstDayOfWeekResolved;
			for (int i = 0; i < dims.Width * dims.Height; i++)
			{
				int column = view.MonthOrientation == MonthOrientation.AcrossThenDown ? i % dims.Width : i / dims.Height;
				int row = view.MonthOrientation == MonthOrientation.AcrossThenDown ? i / dims.Width : i % dims.Height;
				DateTime first = view.FirstMonth.AddMonths(i);
				MonthUIElement month = new MonthUIElement(this, new VisibleMonth(info.GetMonth(first.Year, first.Month)));
				month.Rect = new Rectangle(area.X + column * monthWidth, area.Y + row * monthHeight, monthWidth, monthHeight);
				this.ChildElements.Add(month);

				int top = month.Rect.Y;
				if (view.MonthHeadersVisible)
				{
					TextUIElement caption = new TextUIElement(month, CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(first.Month) + " " + first.Year);
					caption.Rect = new Rectangle(month.Rect.X, top, monthWidth, HeaderHeight);
					caption.TextHAlign = HAlign.Center;
					month.ChildElements.Add(caption);
					top += HeaderHeight;
				}
				int left = month.Rect.X + (view.WeekNumbersVisible ? WeekNumberWidth : 0);
				int dayWidth = Math.Max(1, (month.Rect.Right - left) / 7);
				bool headers = view.DayOfWeekDisplayStyle != DayOfWeekDisplayStyle.None && (view.DayOfWeekDisplayStyle != DayOfWeekDisplayStyle.FirstRowOfMonths || row == 0);
				int lines = headers ? 7 : 6;
				int lineHeight = Math.Max(1, (month.Rect.Bottom - top) / lines);
				if (headers)
				{
					for (int d = 0; d < 7; d++)
					{
						System.DayOfWeek dow = (System.DayOfWeek)(((int)firstDay + d) % 7);
						DayOfWeekHeaderUIElement header = new DayOfWeekHeaderUIElement(month, info.DaysOfWeek[dow]);
						header.Rect = new Rectangle(left + d * dayWidth, top, dayWidth, lineHeight);
						TextUIElement text = new TextUIElement(header, CultureInfo.CurrentCulture.DateTimeFormat.GetShortestDayName(dow));
						text.Rect = header.Rect;
						text.TextHAlign = HAlign.Center;
						header.ChildElements.Add(text);
						month.ChildElements.Add(header);
					}
					top += lineHeight;
				}
				DateTime day = info.GetDateForFirstDayOfWeek(first);
				for (int w = 0; w < 6; w++)
				{
					WeekUIElement week = new WeekUIElement(month, info.GetWeek(day));
					week.Rect = new Rectangle(month.Rect.X, top + w * lineHeight, month.Rect.Width, lineHeight);
					month.ChildElements.Add(week);
					if (view.WeekNumbersVisible)
					{
						TextUIElement number = new TextUIElement(week, week.Week.WeekNumber.ToString(CultureInfo.CurrentCulture));
						number.Rect = new Rectangle(month.Rect.X, week.Rect.Y, WeekNumberWidth, lineHeight);
						week.ChildElements.Add(number);
					}
					for (int d = 0; d < 7; d++, day = day.AddDays(1))
					{
						bool trailing = day.Month != first.Month;
						if (trailing && !view.TrailingDaysVisible)
							continue;
						DayUIElement dayElement = new DayUIElement(week, info.GetDay(day, true), trailing);
						dayElement.Rect = new Rectangle(left + d * dayWidth, week.Rect.Y, dayWidth, lineHeight);
						TextUIElement text = new TextUIElement(dayElement, day.Day.ToString(CultureInfo.CurrentCulture));
						text.Rect = dayElement.Rect;
						text.TextHAlign = HAlign.Center;
						dayElement.ChildElements.Add(text);
						week.ChildElements.Add(dayElement);
					}
				}
			}
		}
	}
}
