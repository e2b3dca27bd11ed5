// Stand-in for the vendor control library (not its code): the multi-month calendar control.
namespace Infragistics.Win.UltraWinSchedule
{
	public partial class UltraMonthViewMulti : UltraScheduleControlBase
	{
		private System.Drawing.Size monthDimensions;

		/// <summary>How many months across and down the control shows; a change lays the months out again.</summary>
		public System.Drawing.Size MonthDimensions { get { return this.monthDimensions; } set { this.monthDimensions = value; this.Relayout(); } }
		public bool AllowDragScroll { get; set; }
		/// <summary>The size of one month as shown (the stand-in draws none: its client size divided by MonthDimensions).</summary>
		public System.Drawing.Size MonthDimensionsResolved
		{
			get
			{
				System.Drawing.Size dims = this.MonthDimensions.IsEmpty ? new System.Drawing.Size(1, 1) : this.MonthDimensions;
				return new System.Drawing.Size(this.ClientSize.Width / System.Math.Max(dims.Width, 1), this.ClientSize.Height / System.Math.Max(dims.Height, 1));
			}
		}

		/// <summary>Whether the control shows and selects the calendar's AlternateSelectedDateRanges (kept).</summary>
		public bool UseAlternateSelectedDateRanges { get; set; }

		private Infragistics.Shared.ISelectionStrategy selectionStrategy;

		/// <summary>The strategy selecting the control's days (an extended one, for a control that is its own selection manager).</summary>
		public Infragistics.Shared.ISelectionStrategy SelectionStrategy
		{
			get { return this.selectionStrategy ?? (this.selectionStrategy = new SelectionStrategyExtended(this as Infragistics.Shared.ISelectionManager)); }
		}

		/// <summary>The control showing the months (the stand-in shows them itself).</summary>
		public System.Windows.Forms.Control MonthCalendarControl
		{
			get { return this; }
		}

		/// <summary>The element covering the months shown.</summary>
		public Infragistics.Win.UIElement CalendarControlUIElement()
		{
			return this.UIElement;
		}

		/// <summary>The months shown, in order.</summary>
		public System.Collections.ObjectModel.ReadOnlyCollection<MonthViewMulti.VisibleMonth> VisibleMonths
		{
			get
			{
				System.Collections.Generic.List<MonthViewMulti.VisibleMonth> months = new System.Collections.Generic.List<MonthViewMulti.VisibleMonth>();
				MonthViewMulti.UltraMonthViewMultiUIElement element = this.UIElement;
				element.VerifyChildElements();
				foreach (Infragistics.Win.UIElement child in element.ChildElements)
					if (child is MonthViewMulti.MonthUIElement)
						months.Add(((MonthViewMulti.MonthUIElement)child).VisibleMonth);
				return months.AsReadOnly();
			}
		}

		/// <summary>The month shown at the point, or null.</summary>
		public Month GetMonthFromPoint(int x, int y)
		{
			MonthViewMulti.MonthUIElement month = this.FindElement<MonthViewMulti.MonthUIElement>(this.UIElement, new System.Drawing.Point(x, y), false);
			return month == null ? null : month.VisibleMonth.Month;
		}

		/// <summary>The day (not trailing) shown at the point or nearest to it in the element, or null.</summary>
		public Infragistics.Shared.ISelectableItem DayNearestPoint(System.Drawing.Point point, Infragistics.Win.UIElement element, Infragistics.Shared.ISelectableItem pivotItem)
		{
			MonthViewMulti.DayUIElement day = this.FindElement<MonthViewMulti.DayUIElement>(element ?? this.UIElement, point, true);
			return day == null ? null : day.Day;
		}

		/// <summary>The week shown at the point or nearest to it in the element, or null.</summary>
		public Infragistics.Shared.ISelectableItem WeekNearestPoint(System.Drawing.Point point, Infragistics.Win.UIElement element)
		{
			MonthViewMulti.WeekUIElement week = this.FindElement<MonthViewMulti.WeekUIElement>(element ?? this.UIElement, point, true);
			return week == null ? null : week.Week;
		}

		/// <summary>The element of the type holding the point, else (when nearest is set) the one whose centre is nearest.</summary>
		private T FindElement<T>(Infragistics.Win.UIElement root, System.Drawing.Point point, bool nearest) where T : Infragistics.Win.UIElement
		{
			root.VerifyChildElements();
			T best = null;
			double bestDistance = double.MaxValue;
			System.Collections.Generic.Stack<Infragistics.Win.UIElement> stack = new System.Collections.Generic.Stack<Infragistics.Win.UIElement>();
			stack.Push(root);
			while (stack.Count > 0)
			{
				Infragistics.Win.UIElement element = stack.Pop();
				T candidate = element as T;
				MonthViewMulti.DayUIElement day = element as MonthViewMulti.DayUIElement;
				if (candidate != null && (day == null || !day.IsTrailingDay))
				{
					if (element.Rect.Contains(point))
						return candidate;
					double dx = element.Rect.X + element.Rect.Width / 2.0 - point.X, dy = element.Rect.Y + element.Rect.Height / 2.0 - point.Y;
					double distance = dx * dx + dy * dy;
					if (nearest && distance < bestDistance)
					{
						best = candidate;
						bestDistance = distance;
					}
				}
				foreach (Infragistics.Win.UIElement child in element.ChildElements)
					stack.Push(child);
			}
			return best;
		}

		private Infragistics.Shared.ISelectableItem dragItem;
		private Infragistics.Shared.ISelectableItem lastDragItem;

		/// <summary>A control that is its own selection manager is driven as a selection strategy would: a left press on
		/// a day (or on a week's number) makes it the pivot (kept with Shift) and selects from the pivot to it (adding to
		/// the selection with Ctrl), a drag selects from the pivot to the day or week nearest the mouse, the release ends
		/// the selection.</summary>
		protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDown(e);
			Infragistics.Shared.ISelectionManager manager = this as Infragistics.Shared.ISelectionManager;
			if (e.Button != System.Windows.Forms.MouseButtons.Left)
				return;
			// Under touch metrics a drag (a swipe) sideways scrolls the months; a tap still picks a day.
			this.panFromX = Infragistics.Win.Touch.UltraTouchProvider.IsTouchEnabled(this) ? e.X : -1;
			this.panFromMonth = this.FirstMonth;
			if (this.OnHeaderMouseDown(e))
				return;
			MonthViewMulti.DayUIElement day = this.FindElement<MonthViewMulti.DayUIElement>(this.UIElement, e.Location, false);
			if (manager == null)
			{
				// The control selects the clicked day itself (Ctrl adds it to the selection) and makes it the active day;
				// with extended day selection Shift selects from the day clicked before to it, and a drag to the day under the mouse.
				if (day == null || !day.Day.EnabledResolved)
					return;
				// A calendar combo's drop-down picks the day for the combo and leaves the calendar's selection alone.
				if (this.PickDays != null)
				{
					this.PickDays(day.Day.Date, day.Day.Date);
					return;
				}
				if (this.CalendarInfo.SelectTypeDay == SelectType.None)
					return;
				if ((System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Control) == 0)
					this.CalendarInfo.SelectedDateRanges.Clear();
				// An unset SelectTypeDay selects ranges, as Extended does.
				bool extended = this.SelectsRanges;
				if (!extended || (System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Shift) == 0 || !this.pivotDate.HasValue)
					this.pivotDate = day.Day.Date;
				this.dragPivot = extended;
				this.SelectFromPivot(day.Day.Date);
				return;
			}
			MonthViewMulti.WeekUIElement week = day == null ? this.FindElement<MonthViewMulti.WeekUIElement>(this.UIElement, e.Location, false) : null;
			Infragistics.Shared.ISelectableItem item = day != null ? (Infragistics.Shared.ISelectableItem)day.Day : week != null ? week.Week : null;
			this.dragItem = this.lastDragItem = item;
			if (item == null)
				return;
			bool shift = (System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Shift) != 0;
			bool control = (System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Control) != 0;
			manager.SetInitialSelection(item);
			manager.SetPivotItem(item, shift);
			if (manager.ActivateItem(item))
				manager.SelectItem(item, !control);
			else
				manager.SelectRange(item, !control);
			this.Invalidate();
		}

		protected override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (this.panFromX >= 0 && e.Button == System.Windows.Forms.MouseButtons.Left)
			{
				this.ScrollMonths(this.panFromMonth, (int)System.Math.Round((double)(this.panFromX - e.X) / System.Math.Max(1, this.MonthDimensionsResolved.Width)));
				return;
			}
			Infragistics.Shared.ISelectionManager manager = this as Infragistics.Shared.ISelectionManager;
			MonthViewMulti.DayUIElement over = this.dragPivot && e.Button == System.Windows.Forms.MouseButtons.Left ? this.FindElement<MonthViewMulti.DayUIElement>(this.UIElement, e.Location, false) : null;
			if (over != null && over.Day.EnabledResolved && over.Day != this.CalendarInfo.ActiveDay)
			{
				this.CalendarInfo.SelectedDateRanges.Clear();
				this.SelectFromPivot(over.Day.Date);
			}
			if (manager == null || this.dragItem == null || e.Button != System.Windows.Forms.MouseButtons.Left)
				return;
			Infragistics.Shared.ISelectableItem item = manager.ItemNearestPoint(e.Location, this.dragItem);
			if (item == null || item == this.lastDragItem || !manager.IsItemSelectableWithCurrentSelection(item))
				return;
			this.lastDragItem = item;
			manager.SelectRange(item, (System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Control) == 0);
			this.Invalidate();
		}

		protected override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseUp(e);
			this.panFromX = -1;
			this.dragPivot = false;
			Infragistics.Shared.ISelectionManager manager = this as Infragistics.Shared.ISelectionManager;
			if (manager == null || this.dragItem == null)
				return;
			this.dragItem = this.lastDragItem = null;
			MouseMessageInfo info = new MouseMessageInfo { X = e.X, Y = e.Y, Buttons = e.Button };
			manager.OnMouseUp(ref info);
		}

		/// <summary>The arrow keys reach the control.</summary>
		protected override bool IsInputKey(System.Windows.Forms.Keys keyData)
		{
			System.Windows.Forms.Keys key = keyData & System.Windows.Forms.Keys.KeyCode;
			return key == System.Windows.Forms.Keys.Left || key == System.Windows.Forms.Keys.Right || key == System.Windows.Forms.Keys.Up || key == System.Windows.Forms.Keys.Down || base.IsInputKey(keyData);
		}

		/// <summary>An arrow key selects the day before or after the active day (a week before or after with Up and Down), as a click on it does.</summary>
		protected override void OnKeyDown(System.Windows.Forms.KeyEventArgs e)
		{
			base.OnKeyDown(e);
			int days = e.KeyCode == System.Windows.Forms.Keys.Left ? -1 : e.KeyCode == System.Windows.Forms.Keys.Right ? 1 : e.KeyCode == System.Windows.Forms.Keys.Up ? -7 : e.KeyCode == System.Windows.Forms.Keys.Down ? 7 : 0;
			if (days == 0 || e.Handled || this.CalendarInfo.SelectTypeDay == SelectType.None)
				return;
			Day day = this.CalendarInfo.GetDay(this.CalendarInfo.ActiveDay.Date.AddDays(days), true);
			if (!day.EnabledResolved)
				return;
			this.CalendarInfo.SelectedDateRanges.Clear();
			this.pivotDate = day.Date;
			this.SelectFromPivot(day.Date);
			e.Handled = true;
		}

		private int panFromX = -1;
		private System.DateTime? pivotDate;
		private bool dragPivot;

		/// <summary>Selects the days from the pivot to the date and makes the date the active day.</summary>
		private void SelectFromPivot(System.DateTime date)
		{
			System.DateTime first = date < this.pivotDate.Value ? date : this.pivotDate.Value, last = date < this.pivotDate.Value ? this.pivotDate.Value : date;
			for (System.DateTime d = first; d <= last; d = d.AddDays(1))
				this.CalendarInfo.GetDay(d, true).Selected = true;
			this.CalendarInfo.ActivateDay(date);
		}
		private System.DateTime panFromMonth;

		/// <summary>Shows the months from the month the given number of months after the one given.</summary>
		private void ScrollMonths(System.DateTime from, int months)
		{
			System.DateTime first = from.AddMonths(months);
			if (first == this.FirstMonth)
				return;
			this.FirstMonth = first;
			this.Relayout();
		}

		/// <summary>The wheel scrolls a month a notch.</summary>
		protected override void OnMouseWheel(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			this.ScrollMonths(this.FirstMonth, -System.Math.Sign(e.Delta));
		}

		/// <summary>Scrolls the month into view: a month before the first shown becomes the first, one after the last shown the last.</summary>
		public void EnsureVisible(Month month)
		{
			System.DateTime first = new System.DateTime(month.Year.YearNumber, month.MonthNumber, 1);
			int shown = System.Math.Max(1, this.VisibleMonths.Count);
			if (first < this.FirstMonth)
				this.ScrollMonths(first, 0);
			else if (first >= this.FirstMonth.AddMonths(shown))
				this.ScrollMonths(first, 1 - shown);
		}

		private UIElementBorderStyle borderStyle, borderStyleDay, borderStyleMonthHeader;

		/// <summary>The borders drawn round the control, each day and each month header (none by default); a change redraws the control.</summary>
		public UIElementBorderStyle BorderStyle { get { return this.borderStyle; } set { this.borderStyle = value; this.Invalidate(); } }
		public Appearance ScrollButtonAppearance { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();

		public UIElementBorderStyle BorderStyleDay { get { return this.borderStyleDay; } set { this.borderStyleDay = value; this.Invalidate(); } }
		public UIElementBorderStyle BorderStyleMonthHeader { get { return this.borderStyleMonthHeader; } set { this.borderStyleMonthHeader = value; this.Invalidate(); } }
		/// <summary>The border drawn round the month popup (its menu's own by default).</summary>
		public UIElementBorderStyle BorderStyleMonthPopup { get; set; }
		public UIElementButtonStyle ButtonStyle { get; set; }
		public TipStyleDay TipStyle { get; set; } = TipStyleDay.Default;
		public bool AllowMonthPopup { get; set; } = true;
		public bool AllowMonthSelection { get; set; } = true;
		public bool AllowWeekSelection { get; set; } = true;
		public bool OverrideFontSettings { get; set; } = true;

		private bool monthHeadersVisible = true;
		private bool weekNumbersVisible;
		private bool trailingDaysVisible = true;
		private MonthOrientation monthOrientation;
		private DayOfWeekDisplayStyle dayOfWeekDisplayStyle = DayOfWeekDisplayStyle.AllMonths;
		private DayOfWeekCaptionStyle dayOfWeekCaptionStyle;
		private DayDisplayStyle dayDisplayStyle;

		/// <summary>The settings that change the months' layout lay the elements out again.</summary>
		public bool MonthHeadersVisible { get { return this.monthHeadersVisible; } set { this.monthHeadersVisible = value; this.Relayout(); } }
		public bool WeekNumbersVisible { get { return this.weekNumbersVisible; } set { this.weekNumbersVisible = value; this.Relayout(); } }
		public bool TrailingDaysVisible { get { return this.trailingDaysVisible; } set { this.trailingDaysVisible = value; this.Relayout(); } }
		public MonthOrientation MonthOrientation { get { return this.monthOrientation; } set { this.monthOrientation = value; this.Relayout(); } }
		public DayOfWeekDisplayStyle DayOfWeekDisplayStyle { get { return this.dayOfWeekDisplayStyle; } set { this.dayOfWeekDisplayStyle = value; this.Relayout(); } }
		public DayOfWeekCaptionStyle DayOfWeekCaptionStyle { get { return this.dayOfWeekCaptionStyle; } set { this.dayOfWeekCaptionStyle = value; this.Relayout(); } }
		public DayDisplayStyle DayDisplayStyle { get { return this.dayDisplayStyle; } set { this.dayDisplayStyle = value; this.Relayout(); } }

		/// <summary>The first of the first month shown (the current month).</summary>
		internal System.DateTime FirstMonth { get; set; } = new System.DateTime(System.DateTime.Today.Year, System.DateTime.Today.Month, 1);

		internal System.DayOfWeek FirstDayOfWeekResolved
		{
			get { return this.CalendarInfo.FirstDayOfWeekResolved; }
		}

		private MonthViewMulti.UltraMonthViewMultiUIElement element;

		/// <summary>The element tree of the months shown, laid out over the client area.</summary>
		public MonthViewMulti.UltraMonthViewMultiUIElement UIElement
		{
			get
			{
				if (this.element == null)
					this.element = new MonthViewMulti.UltraMonthViewMultiUIElement(this);
				this.element.Rect = this.ClientRectangle;
				return this.element;
			}
		}

		/// <summary>The size the control needs to show the given number of month columns and rows (each day at its minimum size, 24 by 18 when none is set; the month padded by MonthPadding, its header by MonthHeaderPadding, and wider by the year scroll buttons where they show).</summary>
		public System.Drawing.Size GetControlSize(int columns, int rows)
		{
			int dayWidth = this.MinimumDaySize.Width > 0 ? this.MinimumDaySize.Width : 24;
			int dayHeight = this.MinimumDaySize.Height > 0 ? this.MinimumDaySize.Height : 18;
			int monthWidth = this.DaysOfWeekShown.Count * dayWidth + (this.WeekNumbersVisible ? MonthViewMulti.UltraMonthViewMultiUIElement.WeekNumberWidth : 0) + 2 * this.MonthPadding.Width
				+ (this.YearScrollButtonsShown ? 2 * (MonthViewMulti.UltraMonthViewMultiUIElement.HeaderHeight + 2) : 0);
			int monthHeight = 7 * dayHeight + (this.MonthHeadersVisible ? this.MonthHeaderHeight : 0) + 2 * this.MonthPadding.Height;
			System.Drawing.Size border = this.Size - this.ClientSize;
			return new System.Drawing.Size(columns * monthWidth + border.Width, rows * monthHeight + border.Height);
		}

		/// <summary>A change of the calendar (its first day of the week, selected days) lays the months out again; a day newly made active,
		/// else a newly selected first day, that no week shown holds scrolls its month into view.</summary>
		protected override void OnCalendarViewChanged()
		{
			this.Relayout();
			UltraCalendarInfo info = this.CalendarInfo;
			System.DateTime? active = info.ActiveDay == null ? (System.DateTime?)null : info.ActiveDay.Date, selected = null;
			foreach (DateRange range in info.SelectedDateRanges)
				if (!selected.HasValue || range.StartDate < selected.Value)
					selected = range.StartDate;
			System.DateTime? follow = active != this.followedActive ? active : selected != this.followedSelected ? selected : null;
			this.followedActive = active;
			this.followedSelected = selected;
			if (follow.HasValue && !this.WeekShown(this.UIElement, follow.Value))
				this.EnsureVisible(info.GetMonth(follow.Value.Year, follow.Value.Month));
		}

		private System.DateTime? followedActive, followedSelected;

		/// <summary>Whether one of the weeks shown holds the date.</summary>
		private bool WeekShown(Infragistics.Win.UIElement element, System.DateTime date)
		{
			element.VerifyChildElements();
			MonthViewMulti.WeekUIElement week = element as MonthViewMulti.WeekUIElement;
			if (week != null)
				return date >= week.Week.FirstDate && date < week.Week.FirstDate.AddDays(7);
			foreach (Infragistics.Win.UIElement child in element.ChildElements)
				if (this.WeekShown(child, date))
					return true;
			return false;
		}

		private void Relayout()
		{
			if (this.element != null)
				this.element.DirtyChildElements();
			this.Invalidate();
		}

		protected override void OnResize(System.EventArgs e)
		{
			base.OnResize(e);
			this.Relayout();
		}

		/// <summary>Draws the month captions, day-of-week names and day numbers (trailing and disabled days, and those outside MinDate..MaxDate, greyed), and the borders round the days, month headers and control.</summary>
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
			base.OnPaint(e);
			// The control's appearance fills it and gives the font; the look's appearances fill the months, headers, weeks and days.
			this.FillWith(e.Graphics, this.ClientRectangle, this.Appearance);
			using (System.Drawing.Font font = AppearancePainting.CreateFont(this.Font, this.Appearance.FontData))
				this.Paint(e.Graphics, this.UIElement, font ?? this.Font);
			this.PaintScrollButtons(e.Graphics);
			AppearancePainting.DrawBorder(e.Graphics, this.ClientRectangle, this.BorderStyle, System.Drawing.Color.Empty);
		}

		/// <summary>Whether the calendar's selected date ranges (its alternate ones where the control uses those) hold the day.</summary>
		private bool IsSelected(Day day)
		{
			if (this.PickedDate != null)
				return this.PickedDate(day.Date);
			return System.Linq.Enumerable.Any(this.UseAlternateSelectedDateRanges ? this.CalendarInfo.AlternateSelectedDateRanges : this.CalendarInfo.SelectedDateRanges, range => range.StartDate <= day.Date && day.Date <= range.EndDate);
		}

		private void Paint(System.Drawing.Graphics g, Infragistics.Win.UIElement element, System.Drawing.Font font)
		{
			element.VerifyChildElements();
			UltraCalendarLook calendarLook = this.CalendarLook;
			MonthViewMulti.MonthUIElement monthElement = element as MonthViewMulti.MonthUIElement;
			bool alternate = monthElement != null && this.IsAlternateMonth(new System.DateTime(monthElement.VisibleMonth.Month.Year.YearNumber, monthElement.VisibleMonth.Month.MonthNumber, 1));
			if (alternate)
				this.FillWith(g, element.Rect, calendarLook.MonthAppearance);
			this.FillWith(g, element.Rect, alternate ? calendarLook.AlternateMonthAppearance : element is MonthViewMulti.MonthUIElement ? calendarLook.MonthAppearance : element is MonthViewMulti.DayOfWeekHeaderUIElement ? calendarLook.DayOfWeekHeaderAppearance : element is MonthViewMulti.WeekUIElement ? calendarLook.WeekAppearance : null);
			foreach (Infragistics.Win.UIElement child in element.ChildElements)
			{
				TextUIElement text = child as TextUIElement;
				if (text != null)
				{
					MonthViewMulti.DayUIElement day = element as MonthViewMulti.DayUIElement;
					Appearance header = element is MonthViewMulti.MonthUIElement ? (alternate ? calendarLook.AlternateMonthHeaderAppearance : calendarLook.MonthHeaderAppearance) : element is MonthViewMulti.WeekUIElement ? calendarLook.WeekHeaderAppearance : null;
					this.FillWith(g, text.Rect, header);
					// A day takes the looks' day appearances, the general first (an alternate month's, the trailing or today's, then a day with activity's and the active day's over them); the last fore colour set draws its number.
					System.Drawing.Color fore = System.Drawing.Color.Empty;
					// The text's looks (a day's, else its header's) give its font, a later one's font data over an earlier one's.
					System.Collections.Generic.List<AppearanceBase> dayAppearances = new System.Collections.Generic.List<AppearanceBase> { header ?? (element is MonthViewMulti.DayOfWeekHeaderUIElement ? calendarLook.DayOfWeekHeaderAppearance : null) };
					if (day != null)
					{
						dayAppearances = new System.Collections.Generic.List<AppearanceBase>(calendarLook.DayAppearances(day.Date, day.Day.Week));
						// A day of an alternate month takes the alternate month's day appearance, a day of another month the month day appearance.
						if (!day.IsTrailingDay)
							dayAppearances.Add(this.IsAlternateMonth(day.Date) ? calendarLook.AlternateMonthDayAppearance : calendarLook.MonthDayAppearance);
						dayAppearances.Add(day.IsTrailingDay ? calendarLook.TrailingDayAppearance : day.Date == System.DateTime.Today ? calendarLook.TodayAppearance : null);
						if (!day.IsTrailingDay && this.CalendarInfo.HasActivity(day.Date))
							dayAppearances.Add(calendarLook.DayWithActivityAppearance);
						if (!day.IsTrailingDay && day.Day == this.CalendarInfo.ActiveDay)
							dayAppearances.Add(calendarLook.ActiveDayAppearance);
						foreach (AppearanceBase appearance in dayAppearances)
							this.FillWith(g, day.Rect, appearance as Appearance);
						fore = UltraCalendarLook.ForeColorOf(dayAppearances);
					}
					// A day is offered to the draw filter first; the colours it sets fill the day and draw its number.
					AppearanceData look = new AppearanceData();
					if (day != null && this.FilterDraw(day, g, DrawPhase.BeforeDrawElement, ref look))
						continue;
					if (day != null)
						this.FillLook(g, day.Rect, look);
					if (day != null && !day.IsTrailingDay && this.IsSelected(day.Day))
					{
						g.FillRectangle(System.Drawing.SystemBrushes.Highlight, day.Rect);
						this.FillWith(g, day.Rect, calendarLook.SelectedDayAppearance);
					}
					bool grey = day != null && (day.IsTrailingDay || !day.Day.EnabledResolved);
					System.Drawing.Font textFont = null;
					foreach (AppearanceBase appearance in dayAppearances)
					{
						System.Drawing.Font next = appearance is Appearance ? AppearancePainting.CreateFont(textFont ?? font, ((Appearance)appearance).FontData) : null;
						if (next != null)
						{
							if (textFont != null)
								textFont.Dispose();
							textFont = next;
						}
					}
					using (textFont)
						System.Windows.Forms.TextRenderer.DrawText(g, text.Text, textFont ?? font, text.Rect, grey ? System.Drawing.SystemColors.GrayText : day != null && !day.IsTrailingDay && this.IsSelected(day.Day) ? System.Drawing.SystemColors.HighlightText : !look.ForeColor.IsEmpty ? look.ForeColor : !fore.IsEmpty ? fore : this.ForeColor,
							System.Windows.Forms.TextFormatFlags.HorizontalCenter | System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.SingleLine);
					if (day != null)
						AppearancePainting.DrawBorder(g, day.Rect, this.BorderStyleDay, System.Drawing.Color.Empty);
					else if (element is MonthViewMulti.MonthUIElement)
						AppearancePainting.DrawBorder(g, text.Rect, this.BorderStyleMonthHeader, System.Drawing.Color.Empty);
				}
				this.Paint(g, child, font);
			}
		}
	}
}
