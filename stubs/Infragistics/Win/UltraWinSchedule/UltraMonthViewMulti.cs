// Stand-in for the vendor control library (not its code): the multi-month calendar control.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraMonthViewMulti : UltraScheduleControlBase
	{
		/// <summary>How many months across and down the control shows.</summary>
		public System.Drawing.Size MonthDimensions { get; set; }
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

		/// <summary>Scrolls the month into view (the stand-in draws no months).</summary>
		public void EnsureVisible(Month month)
		{
		}

		public bool AllowFocus { get; set; } = true;
		public UIElementBorderStyle BorderStyle { get; set; }
		public Appearance ScrollButtonAppearance { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		public DefaultableBoolean YearScrollButtonsVisible { get; set; }

		public UIElementBorderStyle BorderStyleDay { get; set; }
		public UIElementBorderStyle BorderStyleMonthHeader { get; set; }
		public UIElementBorderStyle BorderStyleMonthPopup { get; set; }
		public UIElementButtonStyle ButtonStyle { get; set; }
		public System.Drawing.ContentAlignment CalendarAlign { get; set; } = System.Drawing.ContentAlignment.MiddleCenter;
		public ResizeMode ResizeMode { get; set; }
		public TipStyleDay TipStyle { get; set; } = TipStyleDay.Default;
		public bool AllowMonthPopup { get; set; } = true;
		public bool AllowMonthSelection { get; set; } = true;
		public bool AllowWeekSelection { get; set; } = true;
		public bool OverrideFontSettings { get; set; } = true;
		public bool PlaceHoldersVisible { get; set; }
		public bool UseAlternateMonthAppearances { get; set; }
		public DefaultableBoolean MonthScrollButtonsVisible { get; set; }
		public System.Drawing.Size MinimumDaySize { get; set; }
		public System.Drawing.Size MonthPadding { get; set; }
		public System.Drawing.Size MonthHeaderPadding { get; set; }
		public MonthHeaderCaptionStyle MonthHeaderCaptionStyle { get; set; } = MonthHeaderCaptionStyle.LongDescription;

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
			get
			{
				FirstDayOfWeek first = this.CalendarInfo.FirstDayOfWeek;
				return first == FirstDayOfWeek.Default ? System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek : (System.DayOfWeek)(int)first;
			}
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

		/// <summary>The size the control needs to show the given number of month columns and rows (each day at its minimum size, 24 by 18 when none is set).</summary>
		public System.Drawing.Size GetControlSize(int columns, int rows)
		{
			int dayWidth = this.MinimumDaySize.Width > 0 ? this.MinimumDaySize.Width : 24;
			int dayHeight = this.MinimumDaySize.Height > 0 ? this.MinimumDaySize.Height : 18;
			int monthWidth = 7 * dayWidth + (this.WeekNumbersVisible ? MonthViewMulti.UltraMonthViewMultiUIElement.WeekNumberWidth : 0) + 2 * this.MonthPadding.Width;
			int monthHeight = 7 * dayHeight + (this.MonthHeadersVisible ? MonthViewMulti.UltraMonthViewMultiUIElement.HeaderHeight : 0) + 2 * this.MonthPadding.Height;
			System.Drawing.Size border = this.Size - this.ClientSize;
			return new System.Drawing.Size(columns * monthWidth + border.Width, rows * monthHeight + border.Height);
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

		/// <summary>Draws the month captions, day-of-week names and day numbers (trailing and disabled days greyed).</summary>
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
			base.OnPaint(e);
			this.Paint(e.Graphics, this.UIElement);
		}

		private void Paint(System.Drawing.Graphics g, Infragistics.Win.UIElement element)
		{
			element.VerifyChildElements();
			foreach (Infragistics.Win.UIElement child in element.ChildElements)
			{
				TextUIElement text = child as TextUIElement;
				if (text != null)
				{
					MonthViewMulti.DayUIElement day = element as MonthViewMulti.DayUIElement;
					bool grey = day != null && (day.IsTrailingDay || !day.Day.Enabled);
					System.Windows.Forms.TextRenderer.DrawText(g, text.Text, this.Font, text.Rect, grey ? System.Drawing.SystemColors.GrayText : this.ForeColor,
						System.Windows.Forms.TextFormatFlags.HorizontalCenter | System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.SingleLine);
				}
				this.Paint(g, child);
			}
		}
	}
}
