// Stand-in for the vendor control library (not its code): the element covering a multi-month calendar: a month element for each month shown (MonthDimensions across and down, from the control's first month), each with its header line, a row of day-of-week headers and up to six weeks of days (with the week number in front when shown), placed and padded as the control's settings say.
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

		/// <summary>The month scroll buttons (in the first month's header and at the right of the top right one's), empty where none show;
		/// the year scroll buttons, where they show, take the outer places and the month buttons sit inside them.</summary>
		internal Rectangle ScrollBackRect { get; private set; }
		internal Rectangle ScrollForwardRect { get; private set; }
		internal Rectangle ScrollBackYearRect { get; private set; }
		internal Rectangle ScrollForwardYearRect { get; private set; }

		protected override void PositionChildElements()
		{
			this.ChildElements.Clear();
			this.ScrollBackRect = this.ScrollForwardRect = this.ScrollBackYearRect = this.ScrollForwardYearRect = Rectangle.Empty;
			UltraMonthViewMulti view = this.Control as UltraMonthViewMulti;
			if (view == null)
				return;
			UltraCalendarInfo info = view.CalendarInfo;
			Size dims = view.MonthDimensions.Width > 0 && view.MonthDimensions.Height > 0 ? view.MonthDimensions : new Size(1, 1);
			Rectangle area = this.Rect;
			// A month's size at the minimum day size (24 by 18 unless MinimumDaySize sets it), with its padding and header.
			Size natural = view.GetControlSize(1, 1) - (view.Size - view.ClientSize);
			// Where the resize mode changes the month dimensions with the size, as many months show as fit at the minimum day size.
			if (view.ResizeMode == ResizeMode.ChangeMonthDimensions || view.ResizeMode == ResizeMode.Dynamic)
				dims = new Size(Math.Max(1, area.Width / Math.Max(1, natural.Width)), Math.Max(1, area.Height / Math.Max(1, natural.Height)));
			// Fixed and ChangeMonthDimensions keep each month at that size; the others stretch the days to fill the control (never below a MinimumDaySize set).
			bool stretch = view.ResizeMode != ResizeMode.Fixed && view.ResizeMode != ResizeMode.ChangeMonthDimensions;
			Size least = view.MinimumDaySize.IsEmpty ? Size.Empty : natural;
			int monthWidth = stretch ? Math.Max(least.Width, area.Width / dims.Width) : natural.Width;
			int monthHeight = stretch ? Math.Max(least.Height, area.Height / dims.Height) : natural.Height;
			// The months that don't fill the control sit where CalendarAlign says.
			int spareX = Math.Max(0, area.Width - dims.Width * monthWidth), spareY = Math.Max(0, area.Height - dims.Height * monthHeight);
			ContentAlignment align = view.CalendarAlign;
			int originX = area.X + ((align & (ContentAlignment.TopCenter | ContentAlignment.MiddleCenter | ContentAlignment.BottomCenter)) != 0 ? spareX / 2 : (align & (ContentAlignment.TopRight | ContentAlignment.MiddleRight | ContentAlignment.BottomRight)) != 0 ? spareX : 0);
			int originY = area.Y + ((align & (ContentAlignment.MiddleLeft | ContentAlignment.MiddleCenter | ContentAlignment.MiddleRight)) != 0 ? spareY / 2 : (align & (ContentAlignment.BottomLeft | ContentAlignment.BottomCenter | ContentAlignment.BottomRight)) != 0 ? spareY : 0);
			System.Collections.Generic.List<System.DayOfWeek> columns = view.DaysOfWeekShown;
			for (int i = 0; i < dims.Width * dims.Height; i++)
			{
				int column = view.MonthOrientation == MonthOrientation.AcrossThenDown ? i % dims.Width : i / dims.Height;
				int row = view.MonthOrientation == MonthOrientation.AcrossThenDown ? i / dims.Width : i % dims.Height;
				DateTime first = view.FirstMonth.AddMonths(i);
				MonthUIElement month = new MonthUIElement(this, new VisibleMonth(info.GetMonth(first.Year, first.Month)));
				month.Rect = new Rectangle(originX + column * monthWidth, originY + row * monthHeight, monthWidth, monthHeight);
				this.ChildElements.Add(month);
				// MonthPadding leaves space around the month's header and days.
				Rectangle inner = Rectangle.Inflate(month.Rect, -Math.Max(0, view.MonthPadding.Width), -Math.Max(0, view.MonthPadding.Height));

				int top = inner.Y;
				if (view.MonthHeadersVisible)
				{
					TextUIElement caption = new TextUIElement(month, view.MonthCaption(first));
					caption.Rect = new Rectangle(inner.X, top, inner.Width, view.MonthHeaderHeight);
					caption.TextHAlign = HAlign.Center;
					month.ChildElements.Add(caption);
					top += view.MonthHeaderHeight;
					int button = Math.Min(HeaderHeight, caption.Rect.Height), inset = view.YearScrollButtonsShown ? button + 2 : 0;
					Rectangle back = new Rectangle(caption.Rect.X + 2, caption.Rect.Y + (caption.Rect.Height - button) / 2, button, button);
					Rectangle forward = new Rectangle(caption.Rect.Right - button - 2, back.Y, button, button);
					if (view.YearScrollButtonsShown && row == 0 && column == 0)
						this.ScrollBackYearRect = back;
					if (view.YearScrollButtonsShown && row == 0 && column == dims.Width - 1)
						this.ScrollForwardYearRect = forward;
					if (view.MonthScrollButtonsShown && row == 0 && column == 0)
						this.ScrollBackRect = new Rectangle(back.X + inset, back.Y, button, button);
					if (view.MonthScrollButtonsShown && row == 0 && column == dims.Width - 1)
						this.ScrollForwardRect = new Rectangle(forward.X - inset, back.Y, button, button);
				}
				int left = inner.X + (view.WeekNumbersVisible ? WeekNumberWidth : 0);
				int dayWidth = Math.Max(1, (inner.Right - left) / columns.Count);
				bool headers = view.DayOfWeekDisplayStyle != DayOfWeekDisplayStyle.None && (view.DayOfWeekDisplayStyle != DayOfWeekDisplayStyle.FirstRowOfMonths || row == 0);
				int lines = headers ? 7 : 6;
				int lineHeight = Math.Max(1, (inner.Bottom - top) / lines);
				if (headers)
				{
					for (int d = 0; d < columns.Count; d++)
					{
						System.DayOfWeek dow = columns[d];
						DayOfWeekHeaderUIElement header = new DayOfWeekHeaderUIElement(month, info.DaysOfWeek[dow]);
						header.Rect = new Rectangle(left + d * dayWidth, top, dayWidth, lineHeight);
						TextUIElement text = new TextUIElement(header, view.DayOfWeekCaption(dow));
						text.Rect = header.Rect;
						text.TextHAlign = HAlign.Center;
						header.ChildElements.Add(text);
						month.ChildElements.Add(header);
					}
					top += lineHeight;
				}
				DateTime weekStart = info.GetDateForFirstDayOfWeek(first);
				for (int w = 0; w < 6; w++, weekStart = weekStart.AddDays(7))
				{
					// A week wholly in another month shows only as a place holder.
					if (!view.PlaceHoldersVisible && weekStart.Month != first.Month && weekStart.AddDays(6).Month != first.Month)
						continue;
					WeekUIElement week = new WeekUIElement(month, info.GetWeek(weekStart));
					week.Rect = new Rectangle(inner.X, top + w * lineHeight, inner.Width, lineHeight);
					month.ChildElements.Add(week);
					if (view.WeekNumbersVisible)
					{
						TextUIElement number = new TextUIElement(week, week.Week.WeekNumber.ToString(CultureInfo.CurrentCulture));
						number.Rect = new Rectangle(inner.X, week.Rect.Y, WeekNumberWidth, lineHeight);
						week.ChildElements.Add(number);
					}
					for (int d = 0; d < 7; d++)
					{
						DateTime day = weekStart.AddDays(d);
						int place = columns.IndexOf(day.DayOfWeek);
						bool trailing = day.Month != first.Month;
						if (place < 0 || (trailing && !view.TrailingDaysVisible))
							continue;
						DayUIElement dayElement = new DayUIElement(week, info.GetDay(day, true), trailing);
						dayElement.Rect = new Rectangle(left + place * dayWidth, week.Rect.Y, dayWidth, lineHeight);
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
