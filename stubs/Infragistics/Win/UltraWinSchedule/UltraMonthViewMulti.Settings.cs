// Stand-in for the vendor control library (not its code): the multi-month calendar's layout and header settings, its scroll buttons,
// month popup and week and month selection.
using System;
using System.Drawing;
using System.Globalization;
using System.Reflection;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public partial class UltraMonthViewMulti
	{
		private ContentAlignment calendarAlign = ContentAlignment.MiddleCenter;
		private ResizeMode resizeMode;
		private bool placeHoldersVisible;
		private bool useAlternateMonthAppearances;
		private DefaultableBoolean monthScrollButtonsVisible, yearScrollButtonsVisible;
		private Size minimumDaySize, monthPadding, monthHeaderPadding;
		private MonthHeaderCaptionStyle monthHeaderCaptionStyle = MonthHeaderCaptionStyle.LongDescription;
		private bool allowFocus = true;

		/// <summary>Where the months sit in the control where they don't fill it (ResizeMode Fixed or ChangeMonthDimensions).</summary>
		public ContentAlignment CalendarAlign { get { return this.calendarAlign; } set { this.calendarAlign = value; this.Relayout(); } }

		/// <summary>How a change of size lays out the months: ChangeMonthDimensions and Dynamic show as many as fit, Fixed keeps each month at its
		/// minimum size, the others stretch the days to fill the control; a change lays them out at once.</summary>
		public ResizeMode ResizeMode { get { return this.resizeMode; } set { this.resizeMode = value; this.Relayout(); } }

		/// <summary>Whether the weeks lying wholly in the month before or after show as well (so that each month shows six weeks).</summary>
		public bool PlaceHoldersVisible { get { return this.placeHoldersVisible; } set { this.placeHoldersVisible = value; this.Relayout(); } }

		/// <summary>Whether every second month, counted from the current month, takes the look's alternate month appearances (the others the month appearances).</summary>
		public bool UseAlternateMonthAppearances { get { return this.useAlternateMonthAppearances; } set { this.useAlternateMonthAppearances = value; this.Relayout(); } }

		/// <summary>Whether the first and last month headers show buttons scrolling back and on a month (shown unless False).</summary>
		public DefaultableBoolean MonthScrollButtonsVisible { get { return this.monthScrollButtonsVisible; } set { this.monthScrollButtonsVisible = value; this.Relayout(); } }

		/// <summary>Whether the first and last month headers show buttons scrolling back and on a year, outside the month buttons (shown only where True).</summary>
		public DefaultableBoolean YearScrollButtonsVisible { get { return this.yearScrollButtonsVisible; } set { this.yearScrollButtonsVisible = value; this.Relayout(); } }

		/// <summary>The smallest size a day is shown at.</summary>
		public Size MinimumDaySize { get { return this.minimumDaySize; } set { this.minimumDaySize = value; this.Relayout(); } }

		/// <summary>The space left around each month's days and header.</summary>
		public Size MonthPadding { get { return this.monthPadding; } set { this.monthPadding = value; this.Relayout(); } }

		/// <summary>The space added around a month header's caption.</summary>
		public Size MonthHeaderPadding { get { return this.monthHeaderPadding; } set { this.monthHeaderPadding = value; this.Relayout(); } }

		/// <summary>Whether a month header names the month in full or abbreviated.</summary>
		public MonthHeaderCaptionStyle MonthHeaderCaptionStyle { get { return this.monthHeaderCaptionStyle; } set { this.monthHeaderCaptionStyle = value; this.Relayout(); } }

		/// <summary>Whether the control takes the focus (on a click or by Tab).</summary>
		public bool AllowFocus
		{
			get { return this.allowFocus; }
			set
			{
				this.allowFocus = value;
				this.SetStyle(ControlStyles.Selectable, value);
				this.TabStop = value;
			}
		}

		/// <summary>The height of a month header: a line with MonthHeaderPadding above and below.</summary>
		internal int MonthHeaderHeight
		{
			get { return MonthViewMulti.UltraMonthViewMultiUIElement.HeaderHeight + 2 * Math.Max(0, this.MonthHeaderPadding.Height); }
		}

		/// <summary>The days of the week shown as columns, from the first day of the week: the visible ones, only the work days with DayDisplayStyle WorkDaysOnly.</summary>
		internal System.Collections.Generic.List<System.DayOfWeek> DaysOfWeekShown
		{
			get
			{
				System.Collections.Generic.List<System.DayOfWeek> days = new System.Collections.Generic.List<System.DayOfWeek>();
				for (int d = 0; d < 7; d++)
				{
					System.DayOfWeek dow = (System.DayOfWeek)(((int)this.FirstDayOfWeekResolved + d) % 7);
					if (this.CalendarInfo.DaysOfWeek[dow].Visible && (this.DayDisplayStyle != DayDisplayStyle.WorkDaysOnly || this.CalendarInfo.DaysOfWeek[dow].IsWorkDay))
						days.Add(dow);
				}
				if (days.Count == 0)
					for (int d = 0; d < 7; d++)
						days.Add((System.DayOfWeek)(((int)this.FirstDayOfWeekResolved + d) % 7));
				return days;
			}
		}

		/// <summary>A month header's caption: the month's name (abbreviated with ShortDescription) and year.</summary>
		internal string MonthCaption(DateTime first)
		{
			DateTimeFormatInfo format = CultureInfo.CurrentCulture.DateTimeFormat;
			return (this.MonthHeaderCaptionStyle == MonthHeaderCaptionStyle.ShortDescription ? format.GetAbbreviatedMonthName(first.Month) : format.GetMonthName(first.Month)) + " " + first.Year;
		}

		/// <summary>A day-of-week header's caption: its first letter, its abbreviated or its full name (the shortest name by default).</summary>
		internal string DayOfWeekCaption(System.DayOfWeek dow)
		{
			DateTimeFormatInfo format = CultureInfo.CurrentCulture.DateTimeFormat;
			switch (this.DayOfWeekCaptionStyle)
			{
				case DayOfWeekCaptionStyle.FirstLetter:
					return format.GetDayName(dow).Substring(0, 1);
				case DayOfWeekCaptionStyle.ShortDescription:
					return format.GetAbbreviatedDayName(dow);
				case DayOfWeekCaptionStyle.LongDescription:
					return format.GetDayName(dow);
				default:
					return format.GetShortestDayName(dow);
			}
		}

		/// <summary>Whether the date's month takes the alternate month appearances, where they are used: the current month doesn't, the months either side do, and so on.</summary>
		internal bool IsAlternateMonth(DateTime date)
		{
			return this.UseAlternateMonthAppearances && IsAlternateToCurrentMonth(date);
		}

		/// <summary>Whether the date's month lies an odd number of months from the current one (the months that alternate with it).</summary>
		internal static bool IsAlternateToCurrentMonth(DateTime date)
		{
			return ((date.Year - DateTime.Today.Year) * 12 + date.Month - DateTime.Today.Month) % 2 != 0;
		}

		/// <summary>Whether the scroll buttons show in the month headers.</summary>
		internal bool MonthScrollButtonsShown
		{
			get { return this.MonthHeadersVisible && this.MonthScrollButtonsVisible != DefaultableBoolean.False; }
		}

		/// <summary>Whether the year scroll buttons show in the month headers.</summary>
		internal bool YearScrollButtonsShown
		{
			get { return this.MonthHeadersVisible && this.YearScrollButtonsVisible == DefaultableBoolean.True; }
		}

		/// <summary>Draws the month scroll buttons, and the year ones (a double arrow), where they show.</summary>
		private void PaintScrollButtons(Graphics g)
		{
			MonthViewMulti.UltraMonthViewMultiUIElement element = this.UIElement;
			if (!element.ScrollBackRect.IsEmpty)
				ControlPaint.DrawScrollButton(g, element.ScrollBackRect, ScrollButton.Left, ButtonState.Flat);
			if (!element.ScrollForwardRect.IsEmpty)
				ControlPaint.DrawScrollButton(g, element.ScrollForwardRect, ScrollButton.Right, ButtonState.Flat);
			foreach (Rectangle year in new[] { element.ScrollBackYearRect, element.ScrollForwardYearRect })
			{
				if (year.IsEmpty)
					continue;
				ControlPaint.DrawButton(g, year, ButtonState.Flat);
				int direction = year == element.ScrollBackYearRect ? -1 : 1, y = year.Y + year.Height / 2, size = Math.Max(2, year.Height / 5);
				for (int k = 0; k < 2; k++)
				{
					int tip = year.X + year.Width / 2 + direction * size * (1 - k);
					g.FillPolygon(SystemBrushes.ControlText, new[] { new Point(tip, y), new Point(tip - direction * size, y - size), new Point(tip - direction * size, y + size) });
				}
			}
		}

		/// <summary>Whether the calendar lets the user select more than one day (week and month selection need that).</summary>
		private bool SelectsRanges
		{
			get { return this.PickDays != null || this.CalendarInfo.SelectTypeDay != SelectType.None && this.CalendarInfo.SelectTypeDay != SelectType.Single && this.CalendarInfo.SelectTypeDay != SelectType.SingleAutoDrag; }
		}

		/// <summary>Selects the enabled days from first to last (adding to the selection with Ctrl) and activates the first.</summary>
		private void SelectDays(DateTime first, DateTime last)
		{
			if (this.PickDays != null)
			{
				this.PickDays(first, last);
				return;
			}
			if ((Control.ModifierKeys & Keys.Control) == 0)
				this.CalendarInfo.SelectedDateRanges.Clear();
			for (DateTime d = first; d <= last; d = d.AddDays(1))
			{
				Day day = this.CalendarInfo.GetDay(d, true);
				if (day.EnabledResolved)
					day.Selected = true;
			}
			this.CalendarInfo.ActivateDay(first);
			this.Invalidate();
		}

		/// <summary>
		/// A left press on a scroll button scrolls a month; on a month header it selects the month's days (AllowMonthSelection) and shows the
		/// month popup (AllowMonthPopup); on a week number it selects the week's days (AllowWeekSelection). True when the press hit one of them.
		/// </summary>
		private bool OnHeaderMouseDown(MouseEventArgs e)
		{
			MonthViewMulti.UltraMonthViewMultiUIElement element = this.UIElement;
			element.VerifyChildElements();
			if (element.ScrollBackRect.Contains(e.Location) || element.ScrollForwardRect.Contains(e.Location))
			{
				this.ScrollMonths(this.FirstMonth, element.ScrollBackRect.Contains(e.Location) ? -1 : 1);
				return true;
			}
			if (element.ScrollBackYearRect.Contains(e.Location) || element.ScrollForwardYearRect.Contains(e.Location))
			{
				this.ScrollMonths(this.FirstMonth, element.ScrollBackYearRect.Contains(e.Location) ? -12 : 12);
				return true;
			}
			foreach (UIElement child in element.ChildElements)
			{
				MonthViewMulti.MonthUIElement month = child as MonthViewMulti.MonthUIElement;
				if (month == null || !month.Rect.Contains(e.Location))
					continue;
				foreach (UIElement part in month.ChildElements)
				{
					if (part is TextUIElement && part.Rect.Contains(e.Location))
					{
						DateTime first = new DateTime(month.VisibleMonth.Month.Year.YearNumber, month.VisibleMonth.Month.MonthNumber, 1);
						if (this.AllowMonthSelection && this.SelectsRanges)
							this.SelectDays(first, first.AddMonths(1).AddDays(-1));
						// A pick that has closed a calendar combo's drop-down leaves no month for the list to move.
						if (this.AllowMonthPopup && this.Visible)
							this.ShowMonthPopup(first, part.Rect);
						return true;
					}
					MonthViewMulti.WeekUIElement week = part as MonthViewMulti.WeekUIElement;
					if (week == null || !week.Rect.Contains(e.Location))
						continue;
					foreach (UIElement number in week.ChildElements)
						if (number is TextUIElement && number.Rect.Contains(e.Location))
						{
							if (this.AllowWeekSelection && this.SelectsRanges)
								this.SelectDays(week.Week.FirstDate, week.Week.FirstDate.AddDays(6));
							return true;
						}
				}
			}
			return false;
		}

		/// <summary>Where set (a calendar combo's drop-down), a click on a day, a week number or a month header hands the days to it
		/// instead of selecting them in the calendar, and PickedDate says which days show as selected.</summary>
		internal Action<DateTime, DateTime> PickDays { get; set; }
		internal Func<DateTime, bool> PickedDate { get; set; }

		private ContextMenuStrip monthPopup;

		/// <summary>Shows the months from three before to three after the month under its header; the one picked takes the month's place.</summary>
		private void ShowMonthPopup(DateTime month, Rectangle header)
		{
			if (this.monthPopup != null)
				this.monthPopup.Dispose();
			this.monthPopup = new ContextMenuStrip();
			// A BorderStyleMonthPopup set takes the place of the menu's own border: the plain menu's edge is cleared and the style drawn there.
			if (this.BorderStyleMonthPopup != UIElementBorderStyle.Default)
			{
				this.monthPopup.Renderer = new ToolStripSystemRenderer();
				// (That renderer leaves the shown month's tick to be drawn.)
				this.monthPopup.Renderer.RenderItemCheck += (sender, e) => ControlPaint.DrawMenuGlyph(e.Graphics, e.ImageRectangle, MenuGlyph.Checkmark);
				this.monthPopup.Renderer.RenderToolStripBorder += (sender, e) =>
				{
					using (Pen back = new Pen(e.ToolStrip.BackColor, 2))
						e.Graphics.DrawRectangle(back, 1, 1, e.ToolStrip.Width - 2, e.ToolStrip.Height - 2);
					AppearancePainting.DrawBorder(e.Graphics, new Rectangle(Point.Empty, e.ToolStrip.Size), this.BorderStyleMonthPopup, Color.Empty);
				};
			}
			// Mono lets the keyboard capture go when the list closes: the calendar combo's drop-down the view sits in takes it back,
			// so that Escape or a click outside it still closes it.
			ToolStripDropDown dropDown = this.TopLevelControl as ToolStripDropDown;
			if (dropDown != null)
				this.monthPopup.Closed += delegate
				{
					if (dropDown.Visible)
						typeof(ToolStrip).GetProperty("KeyboardActive", BindingFlags.Instance | BindingFlags.NonPublic).SetValue(dropDown, true, null);
				};
			int offset = (month.Year - this.FirstMonth.Year) * 12 + month.Month - this.FirstMonth.Month;
			for (int i = -3; i <= 3; i++)
			{
				DateTime shown = month.AddMonths(i);
				ToolStripMenuItem item = new ToolStripMenuItem(this.MonthCaption(shown)) { Checked = i == 0 };
				item.Click += delegate { this.ScrollMonths(shown, -offset); };
				this.monthPopup.Items.Add(item);
			}
			this.monthPopup.Show(this, new Point(header.X + header.Width / 2, header.Y));
		}
	}
}
