using Infragistics.Shared;
using Infragistics.Win;
using System;
using System.Collections.Generic;
using Infragistics.Win.UltraWinGanttView.Internal;
using Infragistics.Win.UltraWinScrollBar;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule.Timeline;
using Infragistics.Win.UltraWinGrid;
using System.Diagnostics;
using Infragistics.Win.UltraWinGanttView.Grid;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.UIElements;
using Infragistics.Win.UltraWinGanttView.UIElements;

namespace Infragistics.Win.UltraWinGanttView
{
	internal class GanttViewScrollManager : TimelineScrollManagerBase
	{
		private UltraGanttView control;
		private bool vScrollDirty = true;
		private ScrollBarInfo vScrollBar;
		/// <summary>
		/// A value of -1 means there is no upper clamp on the scroll value.
		/// </summary>
		private int largestValidVerticalScrollPos = -1;
		private List<int> rowHeights;
		private bool vScrollEnabled = true;

		internal GanttViewScrollManager(UltraGanttView control)
			: base(control)
		{
			this.control = control;
			this.SynchronizeHScroll(DateTime.Today, true, false);
		}

		internal override void RaiseVisibleDateTimeRangeChanged(VisibleDateTimeRangeChangedReason reason, Infragistics.Win.UIActionNotification.UIAction uiAction)
		{
			Infragistics.Win.UltraWinSchedule.VisibleDateTimeRangeChangedEventArgs e = new Infragistics.Win.UltraWinSchedule.VisibleDateTimeRangeChangedEventArgs(this.control.TimelineSettings.VisibleDateTimeRange, reason, uiAction);
			this.control.EventManager.FireEvent<Infragistics.Win.UltraWinSchedule.VisibleDateTimeRangeChangedEventArgs>(GanttViewEventIds.TimelineVisibleDateTimeRangeChanged, e);
		}

		#region Dispose

		public override void Dispose()
		{
			base.Dispose();

			if (null != this.vScrollBar)
			{
				this.vScrollBar.ValueChanged -= new EventHandler(this.vScrollBar_ValueChanged);
				this.vScrollBar = null;
			}
		}

		#endregion //Dispose

		#region GetScrollBarInfo

		internal override ScrollBarInfo GetScrollBarInfo(Orientation orientation)
		{
			return Orientation.Vertical == orientation ? this.VScrollBar : base.GetScrollBarInfo(orientation);
		}

		#endregion // GetScrollBarInfo

		#region VScrollEnabled

		public bool VScrollEnabled
		{
			get
			{
				this.VerifyVerticalMetrics();
				return this.vScrollEnabled;
			}
		}

		#endregion // VScrollEnabled

		#region VScrollBar
		internal ScrollBarInfo VScrollBar
		{
			get
			{
				// The bar is created lazily, and the first access computes the metrics.
				// VerifyVerticalMetrics reads VScrollBar again, but by then the field is already
				// set, so the getter does not recurse.
				if (null == this.vScrollBar)
				{
					this.vScrollBar = new ScrollBarInfo(this.control, Orientation.Vertical, control.Appearances);
					this.vScrollBar.ValueChanged += new EventHandler(this.vScrollBar_ValueChanged);
					// We need to set the look so the vscrollbar honors the look property.
					// 
					this.vScrollBar.ScrollBarLook = this.control.CalendarLook.ScrollBarLook;

					this.VerifyVerticalMetrics();
				}

				return this.vScrollBar;
			}
		}

		private void vScrollBar_ValueChanged(object sender, EventArgs e)
		{
			ScrollBarInfo sbi = sender as ScrollBarInfo;
			TaskManager taskManager = this.control.TaskManager;
			int value = this.vScrollBar.Value;
			List<Task> taskList = taskManager.VisibleTasks;
			// The scrollbar value is an index into VisibleTasks. RowNumber is 1-based, so
			// subtracting 1 gives the grid row index.
			Task firstTask = value >= 0 && value < taskList.Count
				? taskList[value] : null;

			if (null != firstTask)
				taskManager.OnVerticalScroll(sbi, firstTask.RowNumber - 1);
			else
			{
				int n = taskList.Count;
				System.Diagnostics.Debug.Assert(value >= n,
					string.Format("Vert. scroll bar's value ({0}) is not valid for visible task count ({1}).", value, n));
			}
		}

		#endregion // VScrollBar

		#region DirtyVerticalMetrics

		public override void DirtyVerticalMetrics()
		{

			this.vScrollDirty = true;
		}

		#endregion // DirtyVerticalMetrics

		#region VerifyVerticalMetrics

		internal override void VerifyVerticalMetrics()
		{
			if (!this.vScrollDirty)
				return;

			// The finally block clears the dirty flag even when a step throws. The metrics are
			// then not rebuilt until DirtyVerticalMetrics is called again.
			try
			{
				// Set the row's height plus some additional margin (based on the font) a minimum
				// row height. This is so we get reasonable row height in case the row height of
				// the grid becomes too really small resulting in the tasks not being visible.
				// 
				GanttViewGrid grid = null != this.control ? this.control.Grid : null;
				if (null != grid)
				{
					UltraGridLayout gridLayout = grid.DisplayLayout;
					UltraGridOverride gridOverride = gridLayout.Override;
					UltraGridBand gridBand = gridLayout.Bands[0];

					// The minimum row height is the larger of the grid font height and the bar
					// height plus 4 plus the row's top and bottom borders. Example: a bar height
					// of 10 with 1-pixel borders gives 16, and with a font height of 13 the
					// minimum is 16.
					int minHeight = grid.Font.Height;

					UIElementBorderWidths borderWidths = DrawUtility.CalculateBorderWidths(gridBand.BorderStyleRowResolved);
					int barHeight = this.control.TimelineSettings.BarSettings.BarHeight + 4 + borderWidths.Top + borderWidths.Bottom;

					minHeight = Math.Max(minHeight, barHeight);

					gridOverride.MinRowHeight = Math.Max(gridBand.GetMinRowHeight(), minHeight);
				}

				int areaHeight = this.control.Metrics.TaskAreaHeight;
				int max, largeChange;
				this.CalcVerticalScrollMetrics(areaHeight, out max, out largeChange,
					ref this.largestValidVerticalScrollPos, ref this.rowHeights, ref this.vScrollEnabled);

				// Minimum, Maximum and LargeChange are set before the value is clamped.
				// VerifyVerticalScrollPos then brings the value back into the range that was just
				// computed.
				ScrollBarInfo sb = this.VScrollBar;
				sb.Minimum = 0;
				sb.Maximum = max;
				sb.SmallChange = 1;
				sb.LargeChange = largeChange;

				grid.VerifyFirstRow();
				this.VerifyVerticalScrollPos();
			}
			finally
			{
				this.vScrollDirty = false;
			}
		}

		#endregion // VerifyVerticalMetrics

		#region VerifyVerticalScrollPos
		private void VerifyVerticalScrollPos()
		{
			// Clamping happens only when the position is 0 or more; -1 leaves the value free.
			if (this.largestValidVerticalScrollPos >= 0)
			{
				ScrollBarInfo sb = this.VScrollBar;
				sb.Value = Math.Min(sb.Value, this.largestValidVerticalScrollPos);
			}
		}

		#endregion // VerifyVerticalScrollPos

		#region CalcVerticalScrollMetrics

		/// <summary>
		/// Works out the vertical scroll range in task units, where scroll value N means visible
		/// task N is the first row. It also caches each visible task's row height in rowHeights.
		/// When the grid has fewer rows than there are visible tasks, or there are no visible
		/// tasks, scrolling is disabled and max, largeChange and the largest valid position all
		/// stay 0.
		/// </summary>
		private void CalcVerticalScrollMetrics(int containerHeight,
			out int max, out int largeChange, ref int largestValidVerticalScrollPos,
			ref List<int> rowHeights, ref bool enable)
		{
			TaskManager taskManager = this.control.TaskManager;
			UltraGridBase grid = this.control.Grid;
			UltraGridLayout gLayout = grid.DisplayLayout;
			RowsCollection gRows = grid.Rows;
			List<Task> visibleTasks = taskManager.VisibleTasks;

			max = largeChange = 0;
			largestValidVerticalScrollPos = 0;
			enable = true;

			if (gRows.Count < visibleTasks.Count)
			{
				enable = false;
				return;
			}

			int count = visibleTasks.Count;
			if (0 == count)
			{
				enable = false;
				return;
			}

			// Instead of disabling the scroll bar when the area is too small, dynamically calculate
			// what portion of the tasks that can fit into the area and display those and set the 
			// largest valid scroll pos accordingly. In order to calculate these valid scroll positions,
			// we'll cache the heights of all the visible tasks in the filtered list so that we don't 
			// need access to these heights anymore.
			// 
			if (null == rowHeights)
				rowHeights = new List<int>(count - 1);
			else
				rowHeights.Clear();

			int totalHeight = 0;
			for (int i = 0; i < count; i++)
			{
				Task t = visibleTasks[i];
				int rowIndex = t.RowNumber - 1;
				if (rowIndex >= gRows.Count)
				{
					enable = false;
					return;
				}

				UltraGridBand band = gLayout.Bands[0];
				bool singleRow = true;

				// A single multi-line column is enough to treat every row as multi-line when
				// measuring row heights.
				foreach (UltraGridColumn column in band.columns)
				{
					if (column.CellMultiLine == DefaultableBoolean.True)
					{
						singleRow = false;
						break;
					}
				}

				int rowHeight = this.control.Metrics.GetRowHeight(gLayout, gRows[rowIndex], t, singleRow);

				rowHeights.Add(rowHeight);
				totalHeight += rowHeight;
			}

			// Scrolling is needed only when the rows together are taller than the area; an exact
			// fit counts as no scrolling.
			enable = totalHeight > containerHeight;

			if (!enable)
			{
				largestValidVerticalScrollPos = 0;
				return;
			}

			// Initialize to the last task. We'll reduce it when we calc the valid
			// scroll positions below.
			//
			largestValidVerticalScrollPos = rowHeights.Count - 1;
			int height = 0;
			// Walks up from the last task, adding heights until the next row would overflow. The
			// row after that one is the smallest first row that still leaves the bottom task fully
			// shown. Example: heights 20,20,20,20 and a container of 50 give totals of 20 and then
			// 40; the row at index 1 would overflow, so the position is Min(2, 3) = 2.
			for (int i = rowHeights.Count - 1; i >= 0; i--)
			{
				int rowHeight = rowHeights[i];
				if (height + rowHeight > containerHeight)
				{
					largestValidVerticalScrollPos = Math.Min(i + 1, rowHeights.Count - 1);
					break;
				}

				height += rowHeight;
			}

			// Now that we have calculated largest valid scroll pos, lets set max, largeChange, 
			// etc...
			//
			max = count - 1;
			// With the example above, max = 3 and largeChange = 3 - (2 - 1) = 2. When the position
			// is 0, largeChange equals max.
			largeChange = max - (largestValidVerticalScrollPos > 0
				? largestValidVerticalScrollPos - 1 : 0);


			// While printing, -1 turns off the clamping in VerifyVerticalScrollPos, so the last
			// task can become the first row.
			if (null != control.PrintDocument)
				largestValidVerticalScrollPos = -1;
		}

		#endregion // CalcVerticalScrollMetrics

		#region GetScrollPos

		internal int GetScrollPos(Task task, bool firstRow)
		{
			bool isFullyVisible = false;
			return this.GetScrollPos(task, firstRow, out isFullyVisible);
		}

		internal int GetScrollPos(Task task, bool firstRow, out bool isFullyVisible)
		{
			isFullyVisible = false;

			// Returns -1 when the task belongs to another project or is not in the visible list.
			Project project = this.control.Project;
			if (task.Project != project)
				return -1;

			int sbValue = VScrollBar.Value;
			// When the vertical bar is disabled, every task already fits, so the current value is
			// returned unchanged.
			if (!VScrollEnabled)
			{
				isFullyVisible = true;
				return sbValue;
			}

			
			int taskIdx = this.control.TaskManager.VisibleTasks.IndexOf(task);
			if (taskIdx < 0)
				return -1;

			// If this task is the first task, isFullyVisible should be true because the first task 
			// will always fillup the entire timeline area.
			// 
			if (taskIdx == sbValue)
			{
				isFullyVisible = true;
				return taskIdx;
			}

			// Tasks above the current view, or a request to force the task to the top, scroll
			// straight to the task's index. That index is capped so the view never scrolls past
			// the last valid position.
			if (taskIdx < sbValue || firstRow)
			{
				// If firstRow is true then we will force that task to be the first row and
				// because of firstRow being true, we don't need to worry about whether the
				// task is partially visible or not which is what isFullyVisible represents.
				// In that case we can just make it the first row by calculating the scrollbar
				// value.
				// 
				return this.largestValidVerticalScrollPos < 0 ? taskIdx : Math.Min(this.largestValidVerticalScrollPos, taskIdx);
			}

			// If the task is currently visible, then return current scrollbar value.
			// 
			List<int> rowHeights = this.control.TaskManager.VisibleTasks.Count == 0 ? null : this.RowHeights;
			{
				int areaHeight = this.control.Metrics.TaskAreaHeight;
				int lastHiddenTaskIdx = rowHeights.Count - 1;

				int heightSoFar = 0;
				// Finds the last fully visible row when scrolling starts at sbValue. If the total
				// height hits the area height exactly, row i still fits completely; if it goes
				// past, row i is only partly shown, so i - 1 is used.
				for (int i = sbValue, n = rowHeights.Count; i < n; i++)
				{
					int rowHeight = rowHeights[i];
					int nextHeightSoFar = heightSoFar + rowHeight;
					if (nextHeightSoFar >= areaHeight)
					{
						lastHiddenTaskIdx = nextHeightSoFar == areaHeight ? i : i - 1;
						break;
					}

					heightSoFar = nextHeightSoFar;
				}

				if (taskIdx >= sbValue && taskIdx <= lastHiddenTaskIdx)
				{
					isFullyVisible = true;
					return sbValue;
				}
			}

			// Otherwise if the task's not currently visible, then scroll it such that
			// the task is visible completely. Calculate first visible record so that 
			// the task is the last record.
			//
			if (null != rowHeights)
			{
				int areaHeight = this.control.Metrics.TaskAreaHeight;

				int heightSoFar = 0;
				int taskScrollPos = largestValidVerticalScrollPos;
				// Walks back from the task to find the first row that makes this task the bottom,
				// fully visible row. Example: rows of 20 with an area of 50 and taskIdx 5 give
				// totals of 20, 40 and then 60 at i = 3, so the result is 4 and rows 4 and 5 are
				// shown.
				for (int i = taskIdx; i >= 0; i--)
				{
					int rowHeight = rowHeights[i];
					int nextHeightSoFar = heightSoFar + rowHeight;
					if (nextHeightSoFar >= areaHeight)
					{
						taskScrollPos = nextHeightSoFar == areaHeight
							? i : i + 1;
						break;
					}

					heightSoFar = nextHeightSoFar;
				}

				Math.Max(taskScrollPos, 0);
				return Math.Min(taskScrollPos, VScrollBar.MaximumDragValue);
			}

			return -1;
		}
		#endregion //GetScrollPos
	
		#region OnTimelineAreaResize

		internal override void OnTimelineAreaResize()
		{
			base.OnTimelineAreaResize();
		}

		#endregion // OnTimelineAreaResize

		#region ProcessOnMouseWheel

		internal override void ProcessOnMouseWheel(MouseEventArgs e)
		{
			HandledMouseEventArgs hme = e as HandledMouseEventArgs;
			if (null != hme && hme.Handled)
				return;

			int delta = SystemInformation.MouseWheelScrollDelta;
			// Keeping the delta at least 1 prevents division by zero. Example: with a delta of
			// 120, e.Delta of 240 and 3 scroll lines, clicks = 240 / 120 * 3 = 6.
			delta = Math.Max(delta, 1);
			int clicks = Math.Abs(e.Delta) / delta * SystemInformation.MouseWheelScrollLines;
			int direction = e.Delta >= 0 ? 1 : -1;

			Orientation scrollDirection = Orientation.Vertical;
			// We need to initialize the vscrollbar here because it is not initialized upon
			// reaching this point.
			ScrollBarInfo vsbi = this.VScrollBar;

			// If the mouse is over horizontal scrollbar then use horizontal scrolling (regardless of 
			// what scrollwheel normally does).
			//
			bool hasHScrollBar = this.control.Metrics.HasHorizontalScrollBar;
			if (hasHScrollBar)
			{
				UIElement elem = this.control.UIElement.ElementFromPoint(e.Location);
				TimelineAreaUIElement tauie = null != elem
					? elem.GetAncestor(typeof(TimelineAreaUIElement)) as TimelineAreaUIElement : null;
				
				ScrollBarUIElement hScrollBarUIE = null != tauie
					? tauie.GetDescendant(typeof(ScrollBarUIElement)) as ScrollBarUIElement : null;

				// Obtain the column header ui element as well and if the elemnt from point is
				// that ui element or any descendants of it, set the direction to horizontal.
				//
				Infragistics.Win.UltraWinSchedule.TimelineView.ColumnHeaderAreaUIElement chauie = null == hScrollBarUIE && null != elem
					? elem.GetAncestor(typeof(Infragistics.Win.UltraWinSchedule.TimelineView.ColumnHeaderAreaUIElement)) as Infragistics.Win.UltraWinSchedule.TimelineView.ColumnHeaderAreaUIElement : null;

				// The wheel scrolls horizontally when the pointer is over the horizontal scrollbar
				// or the timeline column header.
				if (null != hScrollBarUIE && Orientation.Horizontal == hScrollBarUIE.Orientation
					&& hScrollBarUIE.Rect.Contains(e.Location) 
					|| null != chauie)
				{
					// We need to initialize hScrollBar here because it is not initialized upon
					// reaching this point.
					ScrollBarInfo hsbi = this.HScrollBarInfo;
					scrollDirection = Orientation.Horizontal;
				}
			}

			// If the vertical scroll bar is disabled and the horizontal scroll is enabled, 
			// then use the horizontal scroll. Do this regardless of whatever the mouse is over.
			// 
			if (!this.vScrollEnabled)
			{
				// We need to initialize hScrollBar here because it is not initialized upon
				// reaching this point.
				ScrollBarInfo hsbi = this.HScrollBarInfo;
				scrollDirection = Orientation.Horizontal;
			}

			if (this.vScrollEnabled || hasHScrollBar)
			{
				// A negative wheel delta (rolled toward the user) moves down, which is an
				// increment.
				ScrollEventType scrollType = direction < 0 ? ScrollEventType.SmallIncrement : ScrollEventType.SmallDecrement;

				this.Scroll(scrollDirection, scrollType, Infragistics.Win.UIActionNotification.UIAction.MouseWheelScroll, clicks);
				// Handled is set only after a scroll is actually performed, so unhandled wheel
				// input can reach other handlers.
				if (null != hme)
					hme.Handled = true;
			}
		}

		#endregion // ProcessOnMouseWheel

		#region RowHeights

		public List<int> RowHeights
		{
			get
			{
				this.VerifyVerticalMetrics();
				return this.rowHeights;
			}
		}

		#endregion // RowHeights

		#region VerifyFirstRow

		/// <summary>
		/// Setting sb.Value raises ValueChanged, which scrolls the task manager and can call back
		/// into this method. The flag stops that re-entrant call from running.
		/// </summary>
		private bool isInVerifyFirstRow = false;

		public bool VerifyFirstRow(UltraGridRow firstRow)
		{
			if (this.isInVerifyFirstRow)
				return false;

			try
			{
				this.isInVerifyFirstRow = true;

				// Only rows whose list object is a TaskProxy for a visible task can move the
				// scrollbar; any other row returns false.
				TaskProxy tp = firstRow != null ? firstRow.ListObject as TaskProxy : null;
				Task t = null != tp ? tp.Task : null;
				if (null == t)
					return false;

				int idx = this.control.TaskManager.VisibleTasks.IndexOf(t);
				if (idx < 0)
					return false;

				ScrollBarInfo sb = this.VScrollBar;
				int maxScrollValue = sb.MaximumDragValue;
				// The calculation of MaximumDragValue differs from MaximumValue in that when scrolling thumb
				// to the end, the last task will be the first row. However we only want to do this when print 
				// preview is being displayed.
				//
				if (null == this.control.PrintDocument)
					sb.Value = idx > maxScrollValue ? maxScrollValue : idx;
				else
					sb.Value = idx;

				this.VerifyVerticalScrollPos();
				this.DirtyView();
				return true;
			}
			finally
			{
				this.isInVerifyFirstRow = false;
			}
		}

		#endregion // VerifyFirstRow
	}
}
