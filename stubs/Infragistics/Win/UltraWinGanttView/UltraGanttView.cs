// Stand-in for the vendor control library (not its code): a Gantt view of a project's tasks, plainly drawn: on the left a grid of the
// tasks (a tree whose summary tasks expand and collapse; the columns visible by their settings, in their visible positions, movable by
// dragging a header; a row selector column whose header is drawn as RowSelectorHeaderStyle says; the selected task under the selection
// overlay; cells edited on a double click where the task settings allow, but a summary task's percent complete, which comes from its tasks;
// the task dialog on a double click on a row selector or under the rows), a splitter, and on the right a chart: a header of days in the
// additional interval's header text format, each day ColumnWidth wide, and a bar a task (its percent complete inside, a bracket for a
// summary task, a diamond for a milestone, an arrow at its deadline, its BarTextRight text after it, lines to its predecessors); bars
// are dragged (moved, resized, percent complete) as AllowedDragActions and the task settings allow. Rows that don't fit scroll, grid and
// chart together, by a vertical bar and the wheel; columns wider than the grid part scroll sideways by a bar under it. It repaints when
// its tasks or settings change (checked when the application is idle).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule.TaskUI;

namespace Infragistics.Win.UltraWinGanttView
{
	public class UltraGanttView : Control, ISupportInitialize
	{
		private UltraCalendarInfo calendarInfo;

		/// <summary>The calendar whose tasks are shown; a view given none makes its own.</summary>
		public UltraCalendarInfo CalendarInfo
		{
			get { return this.calendarInfo ?? (this.calendarInfo = new UltraCalendarInfo()); }
			set { this.calendarInfo = value; }
		}

		/// <summary>The project whose tasks are shown (the calendar's unassigned project until one is set).</summary>
		public Project Project { get; set; }

		public UltraCalendarLook CalendarLook { get; set; }
		public GanttViewGridSettings GridSettings { get; } = new GanttViewGridSettings();
		public GanttViewTaskSettings TaskSettings { get; } = new GanttViewTaskSettings();
		public GanttViewTimelineSettings TimelineSettings { get; } = new GanttViewTimelineSettings();
		public int VerticalSplitterMinimumResizeWidth { get; set; }

		public UltraGanttView()
		{
			this.SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint | ControlStyles.Selectable, true);
			this.BackColor = SystemColors.Window;
			this.scroll.Scroll += (sender, e) => this.Invalidate();
			this.Controls.Add(this.scroll);
			this.rowScroll.Scroll += (sender, e) => this.Invalidate();
			this.Controls.Add(this.rowScroll);
			this.gridScroll.Scroll += (sender, e) => { this.EndEdit(true); this.Invalidate(); };
			this.Controls.Add(this.gridScroll);
			Application.Idle += this.OnIdle;
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				Application.Idle -= this.OnIdle;
			base.Dispose(disposing);
		}

		// The grid's fields, their captions and widths; the first four show unless their settings hide them, the others where set visible.
		private static readonly string[] Fields = { "Name", "Duration", "StartDateTime", "EndDateTime", "Dependencies", "Resources", "Constraint", "ConstraintDateTime", "Deadline", "Milestone", "Notes", "PercentComplete", "RowNumber" };
		private static readonly string[] Captions = { "Task Name", "Duration", "Start", "Finish", "Predecessors", "Resources", "Constraint", "Constraint Date", "Deadline", "Milestone", "Notes", "% Complete", "Row" };
		private static readonly int[] Widths = { 150, 60, 80, 80, 85, 110, 115, 95, 80, 65, 100, 75, 40 };
		private const int SelectorWidth = 18, SplitterWidth = 4, Indent = 14;

		private readonly HScrollBar scroll = new HScrollBar();
		// The rows' scroll bar: its value is the first row shown, grid and chart alike; it shows while the rows and a blank row under them don't fit.
		private readonly VScrollBar rowScroll = new VScrollBar { Visible = false };
		// The grid part's scroll bar: its value is the pixels of the columns scrolled out at the left; it shows while the columns don't fit.
		private readonly HScrollBar gridScroll = new HScrollBar { Visible = false, SmallChange = 20 };
		private int gridWidth = -1;
		private Task selected;
		private string drawnState;
		private TextBox editor;
		// A drag under way: the splitter, a column header (its field), or a bar (its mode M, R or P, the task's start, duration and percent at the press).
		private string dragging;
		private Point dragFrom;
		private Task dragTask;
		private DateTime dragStart;
		private TimeSpan dragDuration;

		private int RowHeight
		{
			get { return Math.Max(20, this.Font.Height + 6); }
		}

		private int HeaderHeight
		{
			get { return this.RowHeight * Math.Max(1, this.TimelineSettings.AdditionalIntervals.Count); }
		}

		private int GridWidth
		{
			get { return Math.Max(Math.Max(10, this.VerticalSplitterMinimumResizeWidth), Math.Min(this.gridWidth >= 0 ? this.gridWidth : this.Width * 9 / 20, this.Width - 60)); }
		}

		private int ChartLeft
		{
			get { return this.GridWidth + SplitterWidth; }
		}

		/// <summary>The top of the shown row (scrolled by the rows' scroll bar).</summary>
		private int RowTop(int row)
		{
			return this.HeaderHeight + (row - this.rowScroll.Value) * this.RowHeight;
		}

		private int DayWidth
		{
			get { return this.TimelineSettings.ColumnWidth > 0 ? this.TimelineSettings.ColumnWidth : 40; }
		}

		/// <summary>The project's root tasks.</summary>
		private IEnumerable<Task> RootTasks
		{
			get { return this.CalendarInfo.Tasks.Where(t => this.Project == null || t.Project == null || t.Project == this.Project); }
		}

		/// <summary>Every task of the project, parents before their children (its place in this list is its row number less one).</summary>
		private List<Task> AllTasks()
		{
			List<Task> all = new List<Task>();
			Action<IEnumerable<Task>> add = null;
			add = tasks => { foreach (Task task in tasks) { all.Add(task); add(task.Tasks); } };
			add(this.RootTasks);
			return all;
		}

		/// <summary>The rows shown: the tasks with their levels, a collapsed task's children left out.</summary>
		private List<KeyValuePair<Task, int>> ShownRows()
		{
			List<KeyValuePair<Task, int>> rows = new List<KeyValuePair<Task, int>>();
			Action<IEnumerable<Task>, int> add = null;
			add = (tasks, level) =>
			{
				foreach (Task task in tasks)
				{
					rows.Add(new KeyValuePair<Task, int>(task, level));
					if (task.Expanded)
						add(task.Tasks, level + 1);
				}
			};
			add(this.RootTasks, 0);
			return rows;
		}

		/// <summary>The visible columns (indexes of Fields) in their visible positions.</summary>
		private List<int> VisibleColumns()
		{
			return Enumerable.Range(0, Fields.Length).Where(i =>
			{
				DefaultableBoolean visible = this.GridSettings.ColumnSettings.GetValue(Fields[i]).Visible;
				return visible == DefaultableBoolean.True || (visible == DefaultableBoolean.Default && i < 4);
			}).OrderBy(i => this.GridSettings.ColumnSettings.GetValue(Fields[i]).VisiblePosition).ThenBy(i => i).ToList();
		}

		/// <summary>The task's resources that are owners of the calendar.</summary>
		private IEnumerable<Owner> ResourcesOf(Task task)
		{
			UltraCalendarInfo calendar = this.CalendarInfo;
			return task.Resources.Where(o => calendar.Owners.Contains(o));
		}

		private string CellText(Task task, string field, List<Task> all)
		{
			switch (field)
			{
				case "Name": return task.Name;
				case "Duration": return task.Duration.TotalDays.ToString("0.##") + (task.Duration.TotalDays == 1 ? " day" : " days");
				case "StartDateTime": return task.StartDateTime.ToShortDateString();
				case "EndDateTime": return task.EndDateTime.ToShortDateString();
				case "Dependencies": return string.Join(",", task.Dependencies.Select(d => (all.IndexOf(d.Predecessor) + 1) + (d.DependencyType == TaskDependencyType.FinishToFinish ? "FF" : d.DependencyType == TaskDependencyType.StartToStart ? "SS" : d.DependencyType == TaskDependencyType.StartToFinish ? "SF" : string.Empty)).ToArray());
				case "Resources": return string.Join(", ", this.ResourcesOf(task).Select(o => o.Name).ToArray());
				case "Constraint": return task.Constraint.ToString();
				case "Deadline": return task.Deadline == DateTime.MinValue ? "NA" : task.Deadline.ToShortDateString();
				case "Milestone": return task.Milestone ? "Yes" : "No";
				case "PercentComplete": return task.PercentComplete + "%";
				case "RowNumber": return (all.IndexOf(task) + 1).ToString();
				default: return string.Empty;
			}
		}

		/// <summary>Whether the task settings let the user edit the field (all tasks disabled: none).</summary>
		private bool CanEdit(string field)
		{
			if (this.TaskSettings.Enabled == DefaultableBoolean.False)
				return false;
			switch (field)
			{
				case "Name": return true;
				case "Duration": return this.TaskSettings.AllowEditDuration != DefaultableBoolean.False;
				case "StartDateTime": return this.TaskSettings.AllowEditStartDateTime != DefaultableBoolean.False;
				case "PercentComplete": return this.TaskSettings.AllowEditPercentComplete != DefaultableBoolean.False;
				case "Deadline": return this.TaskSettings.AllowEditDeadline != DefaultableBoolean.False;
				default: return false;
			}
		}

		/// <summary>The first day of the timeline: the day before the earliest task (the project's start without tasks).</summary>
		private DateTime Origin
		{
			get
			{
				List<Task> all = this.AllTasks();
				DateTime first = all.Count > 0 ? all.Min(t => t.StartDateTime) : this.Project != null ? this.Project.StartDate : DateTime.Today;
				return first.Date.AddDays(-1);
			}
		}

		private DateTime FirstShownDay
		{
			get { return this.Origin.AddDays(this.scroll.Value); }
		}

		private int XOf(DateTime time)
		{
			return this.ChartLeft + (int)Math.Round((time - this.FirstShownDay).TotalDays * this.DayWidth);
		}

		/// <summary>A task's bar on its row (the row's middle, BarHeight high).</summary>
		private Rectangle BarOf(Task task, int row)
		{
			int height = this.TimelineSettings.BarSettings.BarHeight > 0 ? this.TimelineSettings.BarSettings.BarHeight : 10;
			int top = this.RowTop(row) + (this.RowHeight - height) / 2;
			int left = this.XOf(task.StartDateTime);
			return new Rectangle(left, top, Math.Max(1, this.XOf(task.EndDateTime) - left), height);
		}

		/// <summary>The text shown after a task's bar.</summary>
		private string BarText(Task task)
		{
			switch (this.TimelineSettings.BarSettings.BarTextRight)
			{
				case BarTextField.Name: return task.Name;
				case BarTextField.ResourceNames: return string.Join(", ", this.ResourcesOf(task).Select(o => o.Name).ToArray());
				case BarTextField.PercentComplete: return task.PercentComplete + "%";
				case BarTextField.ConstraintDateTime: return task.Constraint == TaskConstraint.AsSoonAsPossible ? string.Empty : task.Constraint.ToString();
				case BarTextField.Deadline: return task.Deadline == DateTime.MinValue ? string.Empty : task.Deadline.ToShortDateString();
				case BarTextField.StartDateTime: return task.StartDateTime.ToShortDateString();
				case BarTextField.EndDateTime: return task.EndDateTime.ToShortDateString();
				case BarTextField.Duration: return task.Duration.TotalDays.ToString("0.##") + " days";
				default: return string.Empty;
			}
		}

		/// <summary>The header text of the interval's cell starting on the day: its header text format (Short and Long the short and long date patterns).</summary>
		private static string HeaderText(DateTimeInterval interval, DateTime day)
		{
			if (interval.HeaderTextFormatStyle == TimelineViewHeaderTextFormatStyle.Short)
				return day.ToShortDateString();
			if (interval.HeaderTextFormatStyle == TimelineViewHeaderTextFormatStyle.Long)
				return day.ToLongDateString();
			string format = interval.HeaderTextFormat;
			if (string.IsNullOrEmpty(format))
				return day.ToShortDateString();
			// A one-letter format is a custom one here ("d" the day of the month).
			return day.ToString(format.Length == 1 ? "%" + format : format);
		}

		private static int DaysOf(DateTimeInterval interval)
		{
			DateInterval date = interval as DateInterval;
			int count = date == null ? 1 : Math.Max(1, date.Interval);
			return date != null && date.IntervalUnits == DateIntervalUnits.Weeks ? 7 * count : count;
		}

		/// <summary>What the view draws from, to repaint when it changes.</summary>
		private string State()
		{
			System.Text.StringBuilder state = new System.Text.StringBuilder();
			GanttViewGridSettings grid = this.GridSettings;
			GanttViewBarSettings bars = this.TimelineSettings.BarSettings;
			state.Append(grid.SelectionOverlayColor.ToArgb()).Append(grid.SelectionOverlayBorderColor.ToArgb()).Append(grid.SelectionOverlayBorderThickness).Append(grid.RowSelectorHeaderStyle)
				.Append(string.Join(",", this.VisibleColumns().Select(i => i.ToString()).ToArray())).Append(this.TaskSettings.Enabled).Append(this.TaskSettings.AllowEditDeadline)
				.Append(this.TaskSettings.AllowEditDuration).Append(this.TaskSettings.AllowEditPercentComplete).Append(this.TaskSettings.AllowEditStartDateTime)
				.Append(bars.BarHeight).Append(',').Append(bars.PercentCompleteBarHeight).Append(bars.BarTextRight).Append(this.DayWidth);
			foreach (DateTimeInterval interval in this.TimelineSettings.AdditionalIntervals)
				state.Append(interval.HeaderTextFormat).Append(interval.HeaderTextFormatStyle);
			foreach (Task task in this.AllTasks())
				state.Append('|').Append(task.Name).Append(task.StartDateTime.Ticks).Append(task.Duration.Ticks).Append(task.PercentComplete).Append(task.Deadline.Ticks).Append(task.Milestone)
					.Append(task.Constraint).Append(task.Expanded).Append(string.Join(",", this.ResourcesOf(task).Select(o => o.Name).ToArray())).Append(task.Dependencies.Count);
			return state.ToString();
		}

		private void OnIdle(object sender, EventArgs e)
		{
			if (!this.IsHandleCreated || !this.Visible)
				return;
			string state = this.State();
			if (state != this.drawnState)
			{
				this.drawnState = state;
				this.Invalidate();
			}
		}

		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			int height = SystemInformation.HorizontalScrollBarHeight, width = this.rowScroll.Visible ? SystemInformation.VerticalScrollBarWidth : 0;
			this.scroll.Bounds = new Rectangle(this.ChartLeft, this.ClientSize.Height - height, Math.Max(0, this.ClientSize.Width - this.ChartLeft - width), height);
			this.rowScroll.Bounds = new Rectangle(this.ClientSize.Width - width, this.HeaderHeight, width, Math.Max(0, this.ClientSize.Height - height - this.HeaderHeight));
			this.gridScroll.Bounds = new Rectangle(0, this.ClientSize.Height - height, this.GridWidth, height);
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			this.drawnState = this.State();
			Graphics g = e.Graphics;
			List<Task> all = this.AllTasks();
			List<KeyValuePair<Task, int>> rows = this.ShownRows();
			int rowHeight = this.RowHeight, header = this.HeaderHeight, gridWidth = this.GridWidth, chartLeft = this.ChartLeft;
			TextFormatFlags flags = TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix | TextFormatFlags.SingleLine;

			// The chart: its days (weekends shaded) and their header cells, then the bars, then the dependency lines.
			int days = Math.Max(1, (this.ClientSize.Width - chartLeft) / this.DayWidth + 1);
			int span = Math.Max(days, (int)((all.Count > 0 ? all.Max(t => t.EndDateTime) : this.Origin).Date - this.Origin).TotalDays + 8);
			this.scroll.Maximum = Math.Max(0, span);
			this.scroll.LargeChange = Math.Max(1, days - 1);
			int fit = Math.Max(1, (this.ClientSize.Height - SystemInformation.HorizontalScrollBarHeight - header) / rowHeight);
			bool rowsOverflow = rows.Count + 1 > fit;
			if (this.rowScroll.Visible != rowsOverflow)
			{
				this.rowScroll.Visible = rowsOverflow;
				this.PerformLayout();
			}
			this.rowScroll.Maximum = rows.Count;
			this.rowScroll.LargeChange = fit;
			this.rowScroll.Value = Math.Max(0, Math.Min(this.rowScroll.Value, rows.Count + 1 - fit));
			List<int> columns = this.VisibleColumns();
			int columnsWidth = columns.Sum(c => Widths[c]), room = Math.Max(1, gridWidth - SelectorWidth);
			this.gridScroll.Visible = columnsWidth > room;
			this.gridScroll.Maximum = Math.Max(0, columnsWidth - 1);
			this.gridScroll.LargeChange = room;
			this.gridScroll.Value = Math.Max(0, Math.Min(this.gridScroll.Value, columnsWidth - room));
			int offset = this.gridScroll.Value;
			g.SetClip(new Rectangle(chartLeft, 0, Math.Max(0, this.ClientSize.Width - chartLeft), this.ClientSize.Height));
			DateTime first = this.FirstShownDay;
			for (int d = 0; d < days; d++)
			{
				DateTime day = first.AddDays(d);
				int x = this.XOf(day);
				if (day.DayOfWeek == System.DayOfWeek.Saturday || day.DayOfWeek == System.DayOfWeek.Sunday)
					g.FillRectangle(SystemBrushes.ControlLight, x, header, this.DayWidth, this.ClientSize.Height - header);
				g.DrawLine(SystemPens.ControlLight, x, header, x, this.ClientSize.Height);
			}
			for (int band = 0; band < Math.Max(1, this.TimelineSettings.AdditionalIntervals.Count); band++)
			{
				DateTimeInterval interval = this.TimelineSettings.AdditionalIntervals.Count > 0 ? this.TimelineSettings.AdditionalIntervals[this.TimelineSettings.AdditionalIntervals.Count - 1 - band] : new DateInterval(1, DateIntervalUnits.Days);
				int step = DaysOf(interval);
				for (DateTime day = first; day < first.AddDays(days); day = day.AddDays(step))
				{
					Rectangle cell = new Rectangle(this.XOf(day), band * rowHeight, this.DayWidth * step, rowHeight);
					g.FillRectangle(SystemBrushes.Control, cell);
					g.DrawRectangle(SystemPens.ControlDark, cell.X, cell.Y, cell.Width - 1, cell.Height - 1);
					TextRenderer.DrawText(g, HeaderText(interval, day), this.Font, cell, this.ForeColor, flags | TextFormatFlags.HorizontalCenter);
				}
			}
			Dictionary<Task, int> rowOf = new Dictionary<Task, int>();
			for (int r = 0; r < rows.Count; r++)
				rowOf[rows[r].Key] = r;
			int percentHeight = this.TimelineSettings.BarSettings.PercentCompleteBarHeight > 0 ? this.TimelineSettings.BarSettings.PercentCompleteBarHeight : 4;
			g.SetClip(new Rectangle(chartLeft, header, Math.Max(0, this.ClientSize.Width - chartLeft), Math.Max(0, this.ClientSize.Height - header)));
			for (int r = 0; r < rows.Count; r++)
			{
				Task task = rows[r].Key;
				Rectangle bar = this.BarOf(task, r);
				int right = bar.Right;
				if (task.Milestone)
				{
					// A milestone: a diamond at its start.
					int half = bar.Height / 2 + 2, cx = bar.Left, cy = bar.Top + bar.Height / 2;
					g.FillPolygon(Brushes.Black, new[] { new Point(cx, cy - half), new Point(cx + half, cy), new Point(cx, cy + half), new Point(cx - half, cy) });
					right = cx + half;
				}
				else if (task.IsSummary)
				{
					// A summary task: a bracket over its span, its top dark grey with its percent complete black along it.
					Rectangle top = new Rectangle(bar.X, bar.Y, bar.Width, Math.Max(3, bar.Height / 2));
					g.FillRectangle(Brushes.DimGray, top);
					FillPercentComplete(g, top, task.PercentComplete, percentHeight);
					g.FillPolygon(Brushes.Black, new[] { new Point(bar.Left, top.Bottom), new Point(bar.Left + 5, top.Bottom), new Point(bar.Left, top.Bottom + 5) });
					g.FillPolygon(Brushes.Black, new[] { new Point(bar.Right, top.Bottom), new Point(bar.Right - 5, top.Bottom), new Point(bar.Right, top.Bottom + 5) });
				}
				else
				{
					g.FillRectangle(Brushes.CornflowerBlue, bar);
					g.DrawRectangle(Pens.Navy, bar.X, bar.Y, bar.Width - 1, bar.Height - 1);
					if (task.PercentComplete > 0)
						FillPercentComplete(g, bar, task.PercentComplete, percentHeight);
				}
				if (task.Deadline != DateTime.MinValue)
				{
					// A deadline: a green arrow pointing down at its day's end.
					int x = this.XOf(task.Deadline.Date.AddDays(1)), y = this.RowTop(r) + 2;
					g.FillPolygon(Brushes.Green, new[] { new Point(x - 5, y), new Point(x + 5, y), new Point(x, y + 6) });
				}
				string text = this.BarText(task);
				if (text.Length > 0)
					TextRenderer.DrawText(g, text, this.Font, new Rectangle(right + 4, this.RowTop(r), 400, rowHeight), this.ForeColor, flags);
			}
			foreach (KeyValuePair<Task, int> row in rows)
				foreach (TaskDependency dependency in row.Key.Dependencies)
				{
					int from;
					if (!rowOf.TryGetValue(dependency.Predecessor, out from))
						continue;
					this.DrawDependency(g, this.BarOf(dependency.Predecessor, from), this.BarOf(row.Key, rowOf[row.Key]), dependency.DependencyType);
				}
			g.ResetClip();

			// The grid: the header (row selector header and captions), the rows (selector, cells), the selection overlay, the splitter.
			// The columns scroll by the offset, the row selectors stay (an extended first column's caption only while not scrolled).
			Rectangle gridPart = new Rectangle(0, 0, gridWidth, this.ClientSize.Height), cellsPart = new Rectangle(SelectorWidth, 0, Math.Max(0, gridWidth - SelectorWidth), this.ClientSize.Height);
			g.SetClip(gridPart);
			g.FillRectangle(SystemBrushes.Window, 0, 0, gridWidth, this.ClientSize.Height);
			RowSelectorHeaderStyle selectorStyle = this.GridSettings.RowSelectorHeaderStyle;
			bool extended = selectorStyle == RowSelectorHeaderStyle.ExtendFirstColumn && offset == 0;
			if (!extended)
				g.SetClip(cellsPart);
			int x0 = SelectorWidth - offset;
			for (int c = 0; c < columns.Count; c++)
			{
				int left = c == 0 && extended ? 0 : x0;
				Rectangle caption = new Rectangle(left, 0, x0 + Widths[columns[c]] - left, header);
				g.FillRectangle(this.dragging == Fields[columns[c]] ? SystemBrushes.ControlDark : SystemBrushes.Control, caption);
				g.DrawRectangle(SystemPens.ControlDark, caption.X, caption.Y, caption.Width - 1, caption.Height - 1);
				TextRenderer.DrawText(g, Captions[columns[c]], this.Font, Rectangle.Inflate(caption, -3, 0), this.ForeColor, flags);
				x0 += Widths[columns[c]];
			}
			g.SetClip(gridPart);
			if (!extended)
			{
				Rectangle corner = new Rectangle(0, 0, SelectorWidth, header);
				g.FillRectangle(SystemBrushes.Control, corner);
				g.DrawRectangle(SystemPens.ControlDark, 0, 0, SelectorWidth - 1, header - 1);
				if (selectorStyle == RowSelectorHeaderStyle.ColumnChooserButton || selectorStyle == RowSelectorHeaderStyle.ColumnChooserButtonWithSeparator)
				{
					Rectangle button = new Rectangle(2, (header - 14) / 2, SelectorWidth - 4, 14);
					ControlPaint.DrawButton(g, button, ButtonState.Normal);
					for (int i = 0; i < 3; i++)
						g.FillRectangle(SystemBrushes.ControlText, button.X + 3, button.Y + 3 + 3 * i, button.Width - 6, 1);
					if (selectorStyle == RowSelectorHeaderStyle.ColumnChooserButtonWithSeparator)
						g.FillRectangle(SystemBrushes.ControlDark, SelectorWidth - 3, 0, 2, header);
				}
			}
			for (int r = this.rowScroll.Value; r < rows.Count; r++)
			{
				Task task = rows[r].Key;
				int y = this.RowTop(r);
				Rectangle selector = new Rectangle(0, y, SelectorWidth, rowHeight);
				g.FillRectangle(SystemBrushes.Control, selector);
				g.DrawRectangle(SystemPens.ControlDark, 0, y, SelectorWidth - 1, rowHeight - 1);
				if (task.Constraint != TaskConstraint.AsSoonAsPossible && task.Constraint != TaskConstraint.AsLateAsPossible)
				{
					// A constraint with a date: a small calendar sheet in the row selector.
					g.FillRectangle(Brushes.White, 4, y + rowHeight / 2 - 5, 10, 10);
					g.DrawRectangle(Pens.DarkRed, 4, y + rowHeight / 2 - 5, 9, 9);
					g.FillRectangle(Brushes.DarkRed, 4, y + rowHeight / 2 - 5, 10, 3);
				}
				g.SetClip(cellsPart);
				int x = SelectorWidth - offset;
				foreach (int column in columns)
				{
					string field = Fields[column];
					Rectangle cell = new Rectangle(x, y, Widths[column], rowHeight);
					g.DrawRectangle(SystemPens.ControlLight, cell.X, cell.Y, cell.Width - 1, cell.Height - 1);
					Rectangle textBounds = Rectangle.Inflate(cell, -3, 0);
					if (field == "Name")
					{
						int indent = rows[r].Value * Indent;
						if (task.Tasks.Count > 0)
						{
							Rectangle glyph = new Rectangle(cell.X + 3 + indent, y + (rowHeight - 9) / 2, 9, 9);
							g.DrawRectangle(SystemPens.ControlDark, glyph);
							g.DrawLine(SystemPens.ControlText, glyph.X + 2, glyph.Y + 4, glyph.X + 6, glyph.Y + 4);
							if (!task.Expanded)
								g.DrawLine(SystemPens.ControlText, glyph.X + 4, glyph.Y + 2, glyph.X + 4, glyph.Y + 6);
						}
						textBounds = new Rectangle(cell.X + 15 + indent, cell.Y, Math.Max(0, cell.Width - 18 - indent), cell.Height);
					}
					// A field the task settings lock shows greyed.
					bool locked = !this.CanEdit(field) && (field == "Name" || field == "Duration" || field == "StartDateTime" || field == "PercentComplete" || field == "Deadline");
					Font font = field == "Name" && task.IsSummary ? new Font(this.Font, FontStyle.Bold) : this.Font;
					TextRenderer.DrawText(g, this.CellText(task, field, all), font, textBounds, locked ? SystemColors.GrayText : this.ForeColor, flags);
					if (font != this.Font)
						font.Dispose();
					x += Widths[column];
				}
				if (task == this.selected)
					this.DrawSelectionOverlay(g, new Rectangle(SelectorWidth, y, Math.Max(0, x - SelectorWidth), rowHeight));
				g.SetClip(gridPart);
			}
			g.ResetClip();
			g.FillRectangle(SystemBrushes.Control, gridWidth, 0, SplitterWidth, this.ClientSize.Height);
			g.DrawLine(SystemPens.ControlDark, gridWidth, 0, gridWidth, this.ClientSize.Height);
			g.DrawLine(SystemPens.ControlDark, chartLeft - 1, 0, chartLeft - 1, this.ClientSize.Height);
		}

		/// <summary>Fills the done part of a bar black from its left, at most the given height, centred in it.</summary>
		private static void FillPercentComplete(Graphics g, Rectangle bar, float percent, int height)
		{
			int h = Math.Min(bar.Height, height);
			g.FillRectangle(Brushes.Black, bar.X, bar.Y + (bar.Height - h) / 2, (int)(bar.Width * Math.Min(100, percent) / 100), h);
		}

		/// <summary>The selected row under the selection overlay: its colour filled translucent, its border as thick as set (a colour left unset or transparent: the highlight colour).</summary>
		private void DrawSelectionOverlay(Graphics g, Rectangle row)
		{
			GanttViewGridSettings settings = this.GridSettings;
			Color fill = settings.SelectionOverlayColor.A == 0 ? SystemColors.Highlight : settings.SelectionOverlayColor;
			using (SolidBrush brush = new SolidBrush(Color.FromArgb(70, fill)))
				g.FillRectangle(brush, row);
			int thickness = settings.SelectionOverlayBorderThickness;
			if (thickness <= 0)
				return;
			Color border = settings.SelectionOverlayBorderColor.A == 0 ? SystemColors.Highlight : settings.SelectionOverlayBorderColor;
			using (Pen pen = new Pen(border, thickness) { Alignment = System.Drawing.Drawing2D.PenAlignment.Inset })
				g.DrawRectangle(pen, row);
		}

		/// <summary>A line from the predecessor's bar to the task's (from its finish or start, as the type says, to the task's start or finish), ending in an arrow.</summary>
		private void DrawDependency(Graphics g, Rectangle from, Rectangle to, TaskDependencyType type)
		{
			bool fromFinish = type == TaskDependencyType.FinishToStart || type == TaskDependencyType.FinishToFinish;
			bool toFinish = type == TaskDependencyType.FinishToFinish || type == TaskDependencyType.StartToFinish;
			Point start = new Point(fromFinish ? from.Right : from.Left, from.Top + from.Height / 2);
			Point end = new Point(toFinish ? to.Right : to.Left, to.Top + to.Height / 2);
			int elbow = toFinish ? Math.Max(start.X, end.X) + 8 : fromFinish ? start.X + 8 : Math.Min(start.X, end.X) - 8;
			Point[] line = { start, new Point(elbow, start.Y), new Point(elbow, end.Y), end };
			g.DrawLines(Pens.DarkBlue, line);
			int direction = end.X >= elbow ? -1 : 1;
			g.FillPolygon(Brushes.DarkBlue, new[] { end, new Point(end.X + 5 * direction, end.Y - 4), new Point(end.X + 5 * direction, end.Y + 4) });
		}

		/// <summary>The row (index of the shown rows) at the point, or -1.</summary>
		private int RowAt(Point point)
		{
			if (point.Y < this.HeaderHeight)
				return -1;
			int row = (point.Y - this.HeaderHeight) / this.RowHeight + this.rowScroll.Value;
			return row < this.ShownRows().Count ? row : -1;
		}

		/// <summary>The visible column (index of Fields) at the grid point's x, with its left edge; -1 for none.</summary>
		private int ColumnAt(int x, out int left)
		{
			left = SelectorWidth - this.gridScroll.Value;
			foreach (int column in this.VisibleColumns())
			{
				if (x >= Math.Max(left, SelectorWidth) && x < left + Widths[column])
					return column;
				left += Widths[column];
			}
			return -1;
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			this.Focus();
			this.EndEdit(true);
			if (e.Button != MouseButtons.Left)
				return;
			this.dragFrom = e.Location;
			if (Math.Abs(e.X - this.GridWidth - SplitterWidth / 2) <= SplitterWidth / 2 + 1)
			{
				this.dragging = "splitter";
				return;
			}
			List<KeyValuePair<Task, int>> rows = this.ShownRows();
			int row = this.RowAt(e.Location);
			if (e.X < this.GridWidth)
			{
				int left;
				int column = this.ColumnAt(e.X, out left);
				if (e.Y < this.HeaderHeight)
				{
					RowSelectorHeaderStyle style = this.GridSettings.RowSelectorHeaderStyle;
					if (e.X < SelectorWidth && (style == RowSelectorHeaderStyle.ColumnChooserButton || style == RowSelectorHeaderStyle.ColumnChooserButtonWithSeparator))
						this.ShowColumnChooser(new Point(0, this.HeaderHeight));
					else if (column >= 0 && this.GridSettings.AllowColumnMoving)
						this.dragging = Fields[column];
					this.Invalidate();
					return;
				}
				if (row < 0)
					return;
				Task task = rows[row].Key;
				int glyphX = left + 3 + rows[row].Value * Indent;
				if (column >= 0 && Fields[column] == "Name" && task.Tasks.Count > 0 && e.X >= glyphX && e.X < glyphX + 10)
					task.Expanded = !task.Expanded;
				this.selected = task;
				this.Invalidate();
				return;
			}
			if (row < 0 || e.Y >= this.scroll.Top)
				return;
			Task barTask = rows[row].Key;
			Rectangle bar = this.BarOf(barTask, row);
			this.selected = barTask;
			this.Invalidate();
			if (barTask.IsSummary || barTask.Milestone || e.X < bar.Left - 3 || e.X > bar.Right + 3 || this.TaskSettings.Enabled == DefaultableBoolean.False)
				return;
			// Near the right end a bar is resized, near the left end its percent complete is dragged, elsewhere it is moved.
			int grip = Math.Max(4, Math.Min(8, bar.Width / 4));
			string mode = e.X >= bar.Right - grip ? "R" : e.X <= bar.Left + grip ? "P" : "M";
			BarDragActions allowed = this.TimelineSettings.AllowedDragActions;
			bool may = mode == "R" ? (allowed == BarDragActions.All || allowed == BarDragActions.Resize) && this.CanEdit("Duration")
				: mode == "P" ? (allowed == BarDragActions.All || allowed == BarDragActions.PercentComplete) && this.CanEdit("PercentComplete")
				: (allowed == BarDragActions.All || allowed == BarDragActions.Move) && this.CanEdit("StartDateTime");
			if (!may)
				return;
			this.dragging = mode;
			this.dragTask = barTask;
			this.dragStart = barTask.StartDateTime;
			this.dragDuration = barTask.Duration;
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (this.dragging == null)
			{
				this.Cursor = Math.Abs(e.X - this.GridWidth - SplitterWidth / 2) <= SplitterWidth / 2 + 1 ? Cursors.VSplit : Cursors.Default;
				return;
			}
			int days = (int)Math.Round((double)(e.X - this.dragFrom.X) / this.DayWidth);
			switch (this.dragging)
			{
				case "splitter":
					this.gridWidth = Math.Max(this.VerticalSplitterMinimumResizeWidth, Math.Min(e.X, this.Width - 60));
					this.PerformLayout();
					break;
				case "M":
					this.dragTask.StartDateTime = this.dragStart.AddDays(days);
					break;
				case "R":
					this.dragTask.Duration = TimeSpan.FromDays(Math.Max(1, this.dragDuration.TotalDays + days));
					break;
				case "P":
					Rectangle bar = this.BarOf(this.dragTask, this.ShownRows().FindIndex(r => r.Key == this.dragTask));
					this.dragTask.PercentComplete = (float)Math.Max(0, Math.Min(100, Math.Round(100.0 * (e.X - bar.Left) / Math.Max(1, bar.Width) / 5) * 5));
					break;
			}
			this.Invalidate();
		}

		/// <summary>The wheel scrolls the rows (three a notch) while they don't fit.</summary>
		protected override void OnMouseWheel(MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			if (!this.rowScroll.Visible)
				return;
			int last = this.rowScroll.Maximum - this.rowScroll.LargeChange + 1;
			this.rowScroll.Value = Math.Max(0, Math.Min(last, this.rowScroll.Value - e.Delta / 120 * 3));
			this.Invalidate();
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			string field = this.dragging;
			this.dragging = null;
			this.dragTask = null;
			int index = Array.IndexOf(Fields, field);
			if (index >= 0)
			{
				// A header dropped on another column's takes its place; the visible columns are renumbered in their new order.
				int left;
				int target = this.ColumnAt(e.X, out left);
				List<int> columns = this.VisibleColumns();
				if (target >= 0 && target != index && e.X < this.GridWidth)
				{
					int to = columns.IndexOf(target);
					columns.Remove(index);
					columns.Insert(to, index);
					for (int i = 0; i < columns.Count; i++)
						this.GridSettings.ColumnSettings.GetValue(Fields[columns[i]]).VisiblePosition = i;
				}
			}
			this.Invalidate();
		}

		/// <summary>A double click on a row's selector opens the task dialog on its task, one on the grid's empty area under the rows on a new
		/// task (the vendor's AutoDisplayTaskDialog default), unless the task settings turn editing off; one on a grid cell whose field the task
		/// settings let the user edit puts a text box over it.</summary>
		protected override void OnMouseDoubleClick(MouseEventArgs e)
		{
			base.OnMouseDoubleClick(e);
			int row = this.RowAt(e.Location), left;
			if (e.X < this.GridWidth && e.Y >= this.HeaderHeight && (row < 0 || e.X < SelectorWidth))
			{
				if (this.TaskSettings.Enabled != DefaultableBoolean.False)
					this.DisplayTaskDialog(row < 0 ? null : this.ShownRows()[row].Key);
				return;
			}
			int column = this.ColumnAt(e.X, out left);
			if (e.X >= this.GridWidth)
				column = -1;
			if (row < 0 || column < 0 || !this.CanEdit(Fields[column]))
				return;
			Task task = this.ShownRows()[row].Key;
			string field = Fields[column];
			// A summary task's percent complete is its tasks', not set.
			if (field == "PercentComplete" && task.IsSummary)
				return;
			string text = field == "Duration" ? task.Duration.TotalDays.ToString("0.##") : field == "PercentComplete" ? task.PercentComplete.ToString() : field == "Deadline" && task.Deadline == DateTime.MinValue ? string.Empty : this.CellText(task, field, this.AllTasks());
			this.editor = new TextBox { Bounds = new Rectangle(left, this.RowTop(row), Widths[column], this.RowHeight), Text = text, Tag = new KeyValuePair<Task, string>(task, field) };
			this.editor.KeyDown += (sender, args) =>
			{
				if (args.KeyCode == Keys.Enter || args.KeyCode == Keys.Escape)
				{
					this.EndEdit(args.KeyCode == Keys.Enter);
					args.SuppressKeyPress = true;
				}
			};
			this.editor.Leave += (sender, args) => this.EndEdit(true);
			this.Controls.Add(this.editor);
			this.editor.Focus();
			this.editor.SelectAll();
		}

		/// <summary>Shows the task dialog on the task, or on a new task of the project (a day long from the project's start) that joins the
		/// calendar on OK. The dialog finds tasks by the row numbers the grid shows, so the tasks take them first.</summary>
		private void DisplayTaskDialog(Task task)
		{
			List<Task> all = this.AllTasks();
			for (int i = 0; i < all.Count; i++)
				all[i].RowNumber = i + 1;
			Project project = this.Project ?? this.CalendarInfo.Projects.UnassignedProject;
			Task current = task ?? new Task { Name = string.Empty, StartDateTime = project.StartDate == DateTime.MinValue ? DateTime.Today : project.StartDate, Duration = TimeSpan.FromDays(1), Project = project, CalendarInfo = this.CalendarInfo, RowNumber = all.Count + 1 };
			using (TaskDialog dialog = new TaskDialog { CurrentTask = current, ExistingTask = task, CalendarInfo = this.CalendarInfo })
			{
				if (dialog.ShowDialog(this) == DialogResult.OK && task == null)
					this.CalendarInfo.Tasks.Add(current);
			}
			this.Invalidate();
		}

		/// <summary>Ends the cell edit: with commit a value its field takes is written to the task (a duration and percent as numbers, dates as dates, an empty deadline none).</summary>
		private void EndEdit(bool commit)
		{
			TextBox box = this.editor;
			if (box == null)
				return;
			this.editor = null;
			KeyValuePair<Task, string> target = (KeyValuePair<Task, string>)box.Tag;
			Task task = target.Key;
			string text = box.Text.Trim();
			double number;
			DateTime date;
			if (commit)
			{
				switch (target.Value)
				{
					case "Name":
						task.Name = text;
						break;
					case "Duration":
						if (double.TryParse(text.Split(' ')[0], out number) && number > 0)
							task.Duration = TimeSpan.FromDays(number);
						break;
					case "StartDateTime":
						if (DateTime.TryParse(text, out date))
							task.StartDateTime = date;
						break;
					case "PercentComplete":
						if (double.TryParse(text.TrimEnd('%'), out number))
							task.PercentComplete = (float)Math.Max(0, Math.Min(100, number));
						break;
					case "Deadline":
						if (text.Length == 0 || text == "NA")
							task.Deadline = DateTime.MinValue;
						else if (DateTime.TryParse(text, out date))
							task.Deadline = date;
						break;
				}
			}
			this.Controls.Remove(box);
			box.Dispose();
			this.Invalidate();
		}

		/// <summary>The column chooser: a menu of the task fields, each checked while its column shows; a click shows or hides it.</summary>
		private void ShowColumnChooser(Point location)
		{
			ContextMenuStrip menu = new ContextMenuStrip();
			List<int> visible = this.VisibleColumns();
			for (int i = 0; i < Fields.Length; i++)
			{
				string field = Fields[i];
				ToolStripMenuItem item = new ToolStripMenuItem(Captions[i]) { Checked = visible.Contains(i) };
				item.Click += (sender, e) =>
				{
					this.GridSettings.ColumnSettings.GetValue(field).Visible = item.Checked ? DefaultableBoolean.False : DefaultableBoolean.True;
					this.Invalidate();
				};
				menu.Items.Add(item);
			}
			menu.Show(this, location);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
