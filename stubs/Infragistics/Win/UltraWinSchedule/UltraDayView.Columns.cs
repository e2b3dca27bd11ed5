// Stand-in for the vendor control library (not its code): the day view's columns, grouped as GroupingStyle says and scrolled as ColumnScrolling says.
namespace Infragistics.Win.UltraWinSchedule
{
	public partial class UltraDayView
	{
		private DayViewGroupingStyle groupingStyle = DayViewGroupingStyle.DateWithinOwner;
		private DayViewColumnScrolling columnScrolling;

		/// <summary>How the columns of several owners and dates are grouped: by owner (DateWithinOwner, the default) or by date; a change lays them out again.</summary>
		public DayViewGroupingStyle GroupingStyle
		{
			get { return this.groupingStyle; }
			set { this.groupingStyle = value; this.Invalidate(); }
		}

		/// <summary>How the columns scroll where PreferredInViewColumnCount of them show at once; a change lays them out again.</summary>
		public DayViewColumnScrolling ColumnScrolling
		{
			get { return this.columnScrolling; }
			set { this.columnScrolling = value; this.Invalidate(); }
		}

		/// <summary>Whether each owner's dates stand side by side (DateWithinOwner) rather than each date's owners (OwnerWithinDate and the
		/// other values, several of which share a value with another name).</summary>
		private bool DatesWithinOwner
		{
			get { return this.GroupingStyle == DayViewGroupingStyle.DateWithinOwner; }
		}

		/// <summary>Whether a row of group headings stands over the columns' headings: where several owners are visible (in view or scrolled out) and ShowOwnerHeader allows.</summary>
		private bool GroupHeadingsShown
		{
			get { return this.ShowOwnerHeaderResolved && this.CalendarInfo.VisibleOwners.Count > 1; }
		}

		/// <summary>Whether two columns are of one group: of one owner (grouped by owner), else of one date.</summary>
		private bool SameGroup(System.Collections.Generic.KeyValuePair<VisibleDay, Owner> one, System.Collections.Generic.KeyValuePair<VisibleDay, Owner> other)
		{
			return this.DatesWithinOwner ? one.Value == other.Value : one.Key == other.Key;
		}

		/// <summary>The group headings over the columns' headings: each group's owner (grouped by owner) or date (grouped by date), across its columns.</summary>
		private void DrawGroupHeadings(System.Drawing.Graphics g, System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> columns, int width)
		{
			if (!this.GroupHeadingsShown)
				return;
			int height = Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 20);
			for (int column = 0, end; column < columns.Count; column = end)
			{
				for (end = column + 1; end < columns.Count && this.SameGroup(columns[end], columns[column]); end++)
				{
				}
				System.Drawing.Rectangle heading = new System.Drawing.Rectangle(DescriptorWidth + column * width, 0, (end - column) * width, height);
				g.FillRectangle(System.Drawing.SystemBrushes.Control, heading);
				this.FillWith(g, heading, this.CalendarLook.DayHeaderAppearance);
				g.DrawRectangle(System.Drawing.SystemPens.ControlDark, heading.X, heading.Y, heading.Width - 1, heading.Height - 1);
				string text = this.DatesWithinOwner ? columns[column].Value.ToString() : columns[column].Key.Date.ToString(string.IsNullOrEmpty(this.DayTextFormat) ? "d" : this.DayTextFormat);
				System.Windows.Forms.TextRenderer.DrawText(g, text, this.Font, heading, this.ForeColor,
					System.Windows.Forms.TextFormatFlags.HorizontalCenter | System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.EndEllipsis);
			}
		}

		/// <summary>Every column of the shown owners, each its day and owner: grouped by owner (an owner's dates side by side) or by date (a date's owners side by side).</summary>
		private System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> AllColumns()
		{
			VisibleDaysCollection days = this.VisibleDays;
			System.Collections.Generic.List<Owner> owners = this.ShownOwners();
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> columns = new System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>>();
			if (this.DatesWithinOwner)
			{
				foreach (Owner owner in owners)
					foreach (VisibleDay day in days)
						columns.Add(new System.Collections.Generic.KeyValuePair<VisibleDay, Owner>(day, owner));
			}
			else
			{
				foreach (VisibleDay day in days)
					foreach (Owner owner in owners)
						columns.Add(new System.Collections.Generic.KeyValuePair<VisibleDay, Owner>(day, owner));
			}
			return columns;
		}

		/// <summary>What the column scroll bar moves by: a date's columns under ViewDate (where a date's owners stand together), the columns in view
		/// under OnePage and TwoOrMoreGroupsPerPage, else (ShowAll, SmoothAndScroll, DisplayPhysicalColumn) a column.</summary>
		private int ColumnStep(int inView)
		{
			if (this.ColumnScrolling == DayViewColumnScrolling.ViewDate)
				return this.DatesWithinOwner ? 1 : System.Math.Max(1, this.ShownOwners().Count);
			if (this.ColumnScrolling == DayViewColumnScrolling.OnePage || this.ColumnScrolling == DayViewColumnScrolling.TwoOrMoreGroupsPerPage)
				return inView;
			return 1;
		}

		/// <summary>How many of the columns show at once (sharing the width): PreferredInViewColumnCount of them (under ViewDate whole dates), else as many
		/// as fit at PreferredColumnWidth, else all; never so many that a column is narrower than MinimumColumnWidth.</summary>
		private int ColumnsInView(int count)
		{
			int room = this.SlotsRight - DescriptorWidth, inView = count;
			if (this.PreferredInViewColumnCount > 0)
			{
				int step = this.ColumnStep(1);
				inView = this.PreferredInViewColumnCount;
				if (this.ColumnScrolling == DayViewColumnScrolling.ViewDate)
					inView = (inView + step - 1) / step * step;
			}
			else if (this.PreferredColumnWidth > 0 && room > 0)
				inView = room / this.PreferredColumnWidth;
			if (this.MinimumColumnWidth > 0 && room > 0)
				inView = System.Math.Min(inView, room / this.MinimumColumnWidth);
			return System.Math.Max(System.Math.Min(count, 1), System.Math.Min(count, inView));
		}

		private int firstColumn;
		private System.Windows.Forms.HScrollBar columnScrollBar;

		/// <summary>The first column in view, kept within the columns.</summary>
		private int FirstColumn(int count, int inView)
		{
			return System.Math.Max(0, System.Math.Min(this.firstColumn, count - inView));
		}

		/// <summary>The columns in view, left to right, from the one the column scroll bar is at.</summary>
		private System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> Columns()
		{
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> all = this.AllColumns();
			int inView = this.ColumnsInView(all.Count);
			return all.GetRange(this.FirstColumn(all.Count, inView), inView);
		}

		/// <summary>The height of the column scroll bar under the columns (0 while all columns show).</summary>
		private int ColumnScrollHeight
		{
			get
			{
				int count = this.AllColumns().Count;
				return this.ColumnsInView(count) < count ? Infragistics.Win.Touch.UltraTouchProvider.Scale(this, System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight) : 0;
			}
		}

		/// <summary>While the columns don't all show, a scroll bar at the bottom moves them by the ColumnScrolling step (set while the view paints, like the slots' bar).</summary>
		private void ArrangeColumnScrolling()
		{
			int count = this.AllColumns().Count, inView = this.ColumnsInView(count);
			bool needed = inView < count;
			if (needed && this.columnScrollBar == null)
			{
				this.columnScrollBar = new System.Windows.Forms.HScrollBar();
				this.columnScrollBar.ValueChanged += (sender, e) =>
				{
					if (this.arrangingSlotScrollBar)
						return;
					int step = System.Math.Max(1, this.columnScrollBar.SmallChange);
					// Up to a step: the bar's end (count - in view) then shows the last columns (FirstColumn keeps it within them), and a step back from there the page before.
					this.firstColumn = (this.columnScrollBar.Value + step - 1) / step * step;
					this.Invalidate();
				};
				this.Controls.Add(this.columnScrollBar);
			}
			if (this.columnScrollBar == null)
				return;
			this.arrangingSlotScrollBar = true;
			try
			{
				if (this.columnScrollBar.Visible != needed)
					this.columnScrollBar.Visible = needed;
				if (!needed)
					return;
				int height = this.ColumnScrollHeight;
				this.firstColumn = this.FirstColumn(count, inView);
				SetScrollBar(this.columnScrollBar, new System.Drawing.Rectangle(DescriptorWidth, this.ClientSize.Height - height, System.Math.Max(0, this.SlotsRight - DescriptorWidth), height),
					count - 1, inView, this.firstColumn);
				int columnStep = System.Math.Min(this.ColumnStep(inView), inView);
				if (this.columnScrollBar.SmallChange != columnStep)
					this.columnScrollBar.SmallChange = columnStep;
			}
			finally
			{
				this.arrangingSlotScrollBar = false;
			}
		}

		/// <summary>Scrolls the columns so that the date's column of the owner (or the date's first) shows.</summary>
		private void ScrollColumnIntoView(System.DateTime date, Owner owner)
		{
			System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<VisibleDay, Owner>> all = this.AllColumns();
			int index = all.FindIndex(column => column.Key.Date == date.Date && (owner == null || column.Value == owner));
			int inView = this.ColumnsInView(all.Count), first = this.FirstColumn(all.Count, inView);
			if (index < 0 || (index >= first && index < first + inView))
				return;
			int step = System.Math.Max(1, System.Math.Min(this.ColumnStep(inView), inView));
			this.firstColumn = index < first ? index / step * step : (index - inView + step) / step * step;
			this.Invalidate();
		}
	}
}
