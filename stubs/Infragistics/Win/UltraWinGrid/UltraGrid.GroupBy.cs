// Stand-in for the vendor control library (not its code): the grid's OutlookGroupBy view (the rest of the grid is in UltraGrid.cs).
// With ViewStyleBand OutlookGroupBy the grid shows the group-by box above its rows: its prompt, or a button for each group-by
// column. Dragging a column header into the box groups the band by that column; clicking a button turns its sort round, dragging
// it out of the box ungroups. A grouped band's rows show under a group-by row per group value (RowsCollection, UltraGridGroupByRow),
// each with its description and an expansion indicator, indented by the band's IndentationGroupByRow.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The column whose header or group-by button the left button went down on (null otherwise), where it went down, and whether it is dragged.</summary>
		private UltraGridColumn groupByPressColumn;
		private bool groupByPressInBox;
		private Point groupByPressPoint;
		private bool groupByDragging;
		private UltraGridGroupByRow hotGroupByRow;

		internal void OnInitializeGroupByRow(UltraGridGroupByRow row)
		{
			if (this.InitializeGroupByRow != null)
				this.InitializeGroupByRow(this, new InitializeGroupByRowEventArgs { Row = row });
		}

		private void HookGroupByMouse()
		{
			this.MouseMove += this.OnGroupByMouseMove;
			this.MouseUp += this.OnGroupByMouseUp;
			this.MouseDoubleClick += this.OnGroupByDoubleClick;
			this.MouseLeave += (s, e) => this.SetHotGroupByRow(null);
		}

		/// <summary>Whether the grid shows the group-by box (OutlookGroupBy view, box not hidden).</summary>
		private bool ShowsGroupByBox
		{
			get { return this.displayLayout.ViewStyleBand == ViewStyleBand.OutlookGroupBy && !this.displayLayout.GroupByBox.Hidden; }
		}

		/// <summary>The group-by box takes the top lines: two, one in the compact style.</summary>
		private void AddGroupByBoxLines(List<object> lines)
		{
			if (!this.ShowsGroupByBox)
				return;
			for (int i = this.displayLayout.GroupByBox.Style == GroupByBoxStyle.Compact ? 1 : 2; i > 0; i--)
				lines.Add(this.displayLayout.GroupByBox);
		}

		/// <summary>The rows of a group between its summary lines: each shown row, and under an expanded row its rows (the child bands' rows under a data row); false for rows that are no group's.</summary>
		private bool AddGroupByLines(RowsCollection rows, List<object> lines)
		{
			if (rows.GroupSource == null)
				return false;
			// A group's data rows show their band's headers above them unless they show once above the group-by rows (UltraGrid.HeaderPlacement.cs).
			if (rows.Count > 0 && !rows[0].IsGroupByRow && this.ShowsHeadersAbove(rows))
				this.AddColumnHeaderLines(rows, lines);
			this.AddSummaryLines(rows, lines, true);
			int rowEnd = -1;
			foreach (UltraGridRow row in rows)
			{
				if (row.HiddenResolved)
					continue;
				if (rowEnd >= 0 && lines.Count > rowEnd)
					this.RepeatHeaderLines(rows, lines);
				lines.Add(row);
				rowEnd = lines.Count;
				if (row.Expanded)
					foreach (RowsCollection childRows in row.ChildRowsCollections)
						this.AddLines(childRows, lines);
			}
			this.AddSummaryLines(rows, lines, false);
			return true;
		}

		/// <summary>How far a band's data rows and captions are indented by the group-by rows above them (theirs and their parent bands').</summary>
		private int GroupByIndent(UltraGridBand band)
		{
			int indent = 0;
			if (this.displayLayout.ViewStyleBand != ViewStyleBand.OutlookGroupBy)
				return 0;
			for (UltraGridBand b = band; b != null; b = b.ParentBand)
				indent += b.SortedColumns.Count(c => c.IsGroupByColumn) * b.IndentationGroupByRowResolved;
			return indent;
		}

		/// <summary>Where a group-by row starts: its band's indent, its parent bands' group-by indent, and the band's group-by indent for each group above it.</summary>
		private int GroupByRowLeft(UltraGridGroupByRow row)
		{
			UltraGridBand band = row.Band;
			return band.Depth * BandIndent + (band.ParentBand == null ? 0 : this.GroupByIndent(band.ParentBand)) + row.Level * band.IndentationGroupByRowResolved;
		}

		private GroupByRowExpansionStyle GroupByExpansionStyle(UltraGridBand band)
		{
			GroupByRowExpansionStyle style = band.Override.GroupByRowExpansionStyle;
			return style != GroupByRowExpansionStyle.Default ? style : this.displayLayout.Override.GroupByRowExpansionStyle;
		}

		/// <summary>The element of a group-by row on the line at y: its expansion indicator (unless the expansion style is double-click or none) and its description; a creation filter can change them.</summary>
		private GroupByRowUIElement GroupByRowElement(UltraGridGroupByRow row, int y)
		{
			int left = this.GroupByRowLeft(row);
			GroupByRowUIElement element = new GroupByRowUIElement(this.displayLayout.UIElement, row);
			element.Rect = new Rectangle(left, y, Math.Max(0, this.ClientSize.Width - left), this.GroupByRowLineCount(row) * this.LineHeight);
			if (this.CreationFilter == null || !this.CreationFilter.BeforeCreateChildElements(element))
			{
				int indent = row.Band.IndentationGroupByRowExpansionIndicator >= 0 ? row.Band.IndentationGroupByRowExpansionIndicator : 3;
				int textLeft = left + indent + 3;
				GroupByRowExpansionStyle style = this.GroupByExpansionStyle(row.Band);
				if (style != GroupByRowExpansionStyle.DoubleClick && style != GroupByRowExpansionStyle.Disabled)
				{
					ExpansionIndicatorUIElement indicator = new ExpansionIndicatorUIElement(element);
					indicator.Rect = new Rectangle(left + indent, y + (this.LineHeight - 9) / 2, 9, 9);
					element.ChildElements.Add(indicator);
					textLeft = indicator.Rect.Right + 5;
				}
				// Summaries shown as cells (DrawGroupBySummaryCells) leave the description alone.
				TextUIElement text = new TextUIElement(element, row.Band.GroupBySummaryDisplayStyleResolved == GroupBySummaryDisplayStyle.Text ? row.DescriptionWithSummaries : row.Description);
				text.Rect = new Rectangle(textLeft, y, Math.Max(0, this.GroupByDescriptionRight(row, y, element.Rect.Right) - textLeft), this.LineHeight);
				element.ChildElements.Add(text);
			}
			if (this.CreationFilter != null)
				this.CreationFilter.AfterCreateChildElements(element);
			return element;
		}

		/// <summary>Adds the elements of the group-by rows in view to the grid's element.</summary>
		internal void AddGroupByRowElements(UIElement gridElement)
		{
			List<object> lines = this.GetLines();
			for (int i = 0; i < lines.Count; i = this.NextLineInView(lines, i + 1))
			{
				int y = this.LineTop(i);
				UltraGridGroupByRow row = lines[i] as UltraGridGroupByRow;
				if (row != null && y + this.LineHeight >= 0 && y <= this.ClientSize.Height)
					gridElement.ChildElements.Add(this.GroupByRowElement(row, y));
			}
		}

		/// <summary>Draws the group-by box (on its first line) or a group-by row; false for other lines.</summary>
		private bool DrawGroupByLine(Graphics graphics, List<object> lines, int index)
		{
			int y = this.LineTop(index);
			if (lines[index] is GroupByBox)
			{
				if (index == 0 || !(lines[index - 1] is GroupByBox))
					this.DrawGroupByBox(graphics, y, lines.Count(l => l is GroupByBox) * this.LineHeight);
				return true;
			}
			UltraGridGroupByRow row = lines[index] as UltraGridGroupByRow;
			if (row == null)
				return false;
			if (y + this.LineHeight < 0 || y > this.ClientSize.Height)
				return true;
			GroupByRowUIElement element = this.GroupByRowElement(row, y);
			Appearance appearance = row.Band.Override.GroupByRowAppearance;
			Color back = !appearance.BackColor.IsEmpty ? appearance.BackColor : this.displayLayout.Override.GroupByRowAppearance.BackColor;
			Color fore = !appearance.ForeColor.IsEmpty ? appearance.ForeColor : this.displayLayout.Override.GroupByRowAppearance.ForeColor;
			// The row's own appearance (an InitializeGroupByRow handler may set it) comes first.
			if (!row.Appearance.BackColor.IsEmpty)
				back = row.Appearance.BackColor;
			if (!row.Appearance.ForeColor.IsEmpty)
				fore = row.Appearance.ForeColor;
			if (row == this.hotGroupByRow && !this.displayLayout.Override.GroupByRowHotTrackAppearance.BackColor.IsEmpty)
				back = this.displayLayout.Override.GroupByRowHotTrackAppearance.BackColor;
			using (Brush brush = new SolidBrush(back.IsEmpty ? SystemColors.Control : back))
				graphics.FillRectangle(brush, element.Rect);
			graphics.DrawLine(SystemPens.ControlDark, element.Rect.Left, element.Rect.Bottom - 1, element.Rect.Right, element.Rect.Bottom - 1);
			foreach (UIElement child in element.ChildElements)
			{
				if (child is ExpansionIndicatorUIElement)
				{
					Rectangle box = child.Rect;
					graphics.FillRectangle(SystemBrushes.Window, box);
					graphics.DrawRectangle(SystemPens.ControlDark, box);
					graphics.DrawLine(SystemPens.ControlText, box.Left + 2, box.Top + 4, box.Right - 2, box.Top + 4);
					if (!row.Expanded)
						graphics.DrawLine(SystemPens.ControlText, box.Left + 4, box.Top + 2, box.Left + 4, box.Bottom - 2);
				}
				else if (child is TextUIElement)
					TextRenderer.DrawText(graphics, ((TextUIElement)child).Text, this.Font, child.Rect, fore.IsEmpty ? SystemColors.ControlText : fore,
						TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
				else
					child.DrawElement(graphics);
			}
			this.DrawGroupBySummaryCells(graphics, row, y);
			return true;
		}

		/// <summary>The box's bounds (empty where the grid shows none).</summary>
		private Rectangle GroupByBoxRect()
		{
			if (!this.ShowsGroupByBox)
				return Rectangle.Empty;
			int lines = this.displayLayout.GroupByBox.Style == GroupByBoxStyle.Compact ? 1 : 2;
			return new Rectangle(0, this.LineTop(this.ShowsCaption ? 1 : 0), this.ClientSize.Width, lines * this.LineHeight);
		}

		/// <summary>The group-by columns of the bands in order, with their buttons' bounds in the box.</summary>
		private List<KeyValuePair<UltraGridColumn, Rectangle>> GroupByButtons()
		{
			List<KeyValuePair<UltraGridColumn, Rectangle>> buttons = new List<KeyValuePair<UltraGridColumn, Rectangle>>();
			Rectangle box = this.GroupByBoxRect();
			int x = box.Left + 6;
			int height = this.LineHeight - 4;
			foreach (UltraGridBand band in this.displayLayout.Bands)
				foreach (UltraGridColumn column in band.SortedColumns.Where(c => c.IsGroupByColumn))
				{
					int width = TextRenderer.MeasureText(column.Header.Caption ?? string.Empty, this.Font).Width + 22;
					buttons.Add(new KeyValuePair<UltraGridColumn, Rectangle>(column, new Rectangle(x, box.Top + (box.Height - height) / 2, width, height)));
					x += width + 4;
				}
			return buttons;
		}

		/// <summary>The box in its appearance's colours: a button for each group-by column (its caption and sort direction), or the prompt where there are none; highlighted while a header is dragged over it.</summary>
		private void DrawGroupByBox(Graphics graphics, int top, int height)
		{
			GroupByBox settings = this.displayLayout.GroupByBox;
			Rectangle box = new Rectangle(0, top, this.ClientSize.Width, height);
			Color back = settings.Appearance.BackColor.IsEmpty ? SystemColors.ControlDark : settings.Appearance.BackColor;
			using (Brush brush = new SolidBrush(back))
				graphics.FillRectangle(brush, box);
			bool dropTarget = this.groupByDragging && !this.groupByPressInBox && box.Contains(this.PointToClient(Control.MousePosition));
			graphics.DrawRectangle(dropTarget ? SystemPens.Highlight : SystemPens.ControlDarkDark, box.X, box.Y, box.Width - 1, box.Height - 1);
			if (dropTarget)
				graphics.DrawRectangle(SystemPens.Highlight, box.X + 1, box.Y + 1, box.Width - 3, box.Height - 3);
			TextFormatFlags flags = TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix;
			List<KeyValuePair<UltraGridColumn, Rectangle>> buttons = this.GroupByButtons();
			if (buttons.Count == 0)
			{
				Color fore = settings.PromptAppearance.ForeColor.IsEmpty ? SystemColors.GrayText : settings.PromptAppearance.ForeColor;
				string prompt = "Drag a column header here to group by that column.";
				Size size = TextRenderer.MeasureText(prompt, this.Font);
				Rectangle promptRect = new Rectangle(box.X + 6, box.Y + (box.Height - this.LineHeight + 4) / 2, Math.Min(box.Width - 12, size.Width + 8), this.LineHeight - 4);
				using (Brush brush = new SolidBrush(settings.PromptAppearance.BackColor.IsEmpty ? SystemColors.Window : settings.PromptAppearance.BackColor))
					graphics.FillRectangle(brush, promptRect);
				TextRenderer.DrawText(graphics, prompt, this.Font, Rectangle.Inflate(promptRect, -3, 0), fore, flags);
				return;
			}
			foreach (KeyValuePair<UltraGridColumn, Rectangle> button in buttons)
			{
				Rectangle bounds = button.Value;
				graphics.FillRectangle(SystemBrushes.Control, bounds);
				graphics.DrawRectangle(SystemPens.ControlDarkDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
				TextRenderer.DrawText(graphics, button.Key.Header.Caption, this.Font, new Rectangle(bounds.X + 3, bounds.Y, bounds.Width - 18, bounds.Height), SystemColors.ControlText, flags);
				int middle = bounds.Y + bounds.Height / 2, right = bounds.Right - 4;
				Point[] triangle = button.Key.SortIndicator == SortIndicator.Descending
					? new[] { new Point(right - 8, middle - 3), new Point(right, middle - 3), new Point(right - 4, middle + 3) }
					: new[] { new Point(right - 8, middle + 3), new Point(right, middle + 3), new Point(right - 4, middle - 3) };
				graphics.FillPolygon(SystemBrushes.ControlDarkDark, triangle);
			}
		}

		/// <summary>
		/// A left press on a group-by button or a column header's caption waits for the mouse to drag or come up; on a group-by
		/// row's expansion indicator it expands or collapses the row; true where it did.
		/// </summary>
		private bool OnGroupByMouseDown(Point point)
		{
			this.groupByPressColumn = null;
			this.groupByDragging = false;
			int y;
			object line = this.GetLineAt(point, out y);
			UltraGridGroupByRow row = line as UltraGridGroupByRow;
			if (row != null)
			{
				this.EndCellEdit(true);
				UIElement element = this.GroupByRowElement(row, y).ElementFromPoint(point);
				if (element is ExpansionIndicatorUIElement)
					row.Expanded = !row.Expanded;
				return true;
			}
			if (line is GroupByBox)
			{
				KeyValuePair<UltraGridColumn, Rectangle> button = this.GroupByButtons().FirstOrDefault(b => b.Value.Contains(point));
				this.groupByPressColumn = button.Key;
				this.groupByPressInBox = true;
				this.groupByPressPoint = point;
				return true;
			}
			if (!(line is RowsCollection))
				return false;
			foreach (KeyValuePair<HeaderBase, Rectangle> bounds in this.GetHeaderBounds())
			{
				ColumnHeader header = bounds.Key as ColumnHeader;
				if (header == null || !bounds.Value.Contains(point))
					continue;
				// The summary and filter buttons keep their press.
				Rectangle? filterButton = this.FilterButtonRect(header.Column, bounds.Value);
				if ((this.AllowsRowSummaries(header.Column) && point.X >= bounds.Value.Right - this.LineHeight) || (filterButton.HasValue && filterButton.Value.Contains(point)))
					return false;
				this.EndCellEdit(true);
				this.groupByPressColumn = header.Column;
				this.groupByPressInBox = false;
				this.groupByPressPoint = point;
				// The grid keeps the mouse while a header is dragged off it (onto a column chooser).
				this.Capture = true;
				return true;
			}
			return false;
		}

		/// <summary>Whether the user may move the band's columns: its, else the layout's AllowRowLayoutColMoving in a row layout, else AllowColMoving.</summary>
		private bool AllowsColMoving(UltraGridBand band)
		{
			UltraGridOverride own = band.Override, layout = this.displayLayout.Override;
			if (band.UseRowLayout)
				return (own.AllowRowLayoutColMoving != Infragistics.Win.Layout.GridBagLayoutAllowMoving.None ? own.AllowRowLayoutColMoving : layout.AllowRowLayoutColMoving) != Infragistics.Win.Layout.GridBagLayoutAllowMoving.None;
			return (own.AllowColMoving != AllowColMoving.Default ? own.AllowColMoving : layout.AllowColMoving) != AllowColMoving.NotAllowed;
		}

		private void OnGroupByMouseMove(object sender, MouseEventArgs e)
		{
			if (this.groupByPressColumn != null && e.Button == MouseButtons.Left)
			{
				Size drag = SystemInformation.DragSize;
				if (!this.groupByDragging && (Math.Abs(e.X - this.groupByPressPoint.X) > drag.Width || Math.Abs(e.Y - this.groupByPressPoint.Y) > drag.Height))
					this.groupByDragging = true;
				if (this.groupByDragging)
				{
					this.Cursor = Cursors.Hand;
					this.Invalidate();
				}
				return;
			}
			int y;
			if (!this.displayLayout.Override.GroupByRowHotTrackAppearance.BackColor.IsEmpty)
				this.SetHotGroupByRow(this.GetLineAt(e.Location, out y) as UltraGridGroupByRow);
		}

		private void SetHotGroupByRow(UltraGridGroupByRow row)
		{
			if (row == this.hotGroupByRow)
				return;
			this.hotGroupByRow = row;
			if (!this.displayLayout.Override.GroupByRowHotTrackAppearance.BackColor.IsEmpty)
				this.Invalidate();
		}

		/// <summary>
		/// The press ends: a header dropped on the box groups its band by the column, on a column chooser of the grid hides it; a group-by button dropped outside the box
		/// ungroups its column; a button clicked turns its sort round; a header clicked does what a header press does.
		/// </summary>
		private void OnGroupByMouseUp(object sender, MouseEventArgs e)
		{
			UltraGridColumn column = this.groupByPressColumn;
			bool dragged = this.groupByDragging;
			this.groupByPressColumn = null;
			this.groupByDragging = false;
			if (column == null)
				return;
			this.Cursor = Cursors.Default;
			bool overBox = this.GroupByBoxRect().Contains(e.Location);
			if (!this.groupByPressInBox && !dragged)
				this.OnHeaderMouseDown(this.groupByPressPoint);
			else if (!this.groupByPressInBox && this.DropOnColumnChooser(column, e.Location))
				this.Invalidate();
			else if (!this.groupByPressInBox && overBox && !column.IsGroupByColumn)
				this.ChangeGroupBy(column, () => column.Band.SortedColumns.Add(column, column.SortIndicator == SortIndicator.Descending, true));
			else if (!this.groupByPressInBox && !overBox && this.AllowsColMoving(column.Band))
			{
				// A header dropped on another header of its band moves before it (on its left half) or after it.
				KeyValuePair<HeaderBase, Rectangle> target = this.GetHeaderBounds().FirstOrDefault(b => b.Value.Contains(e.Location) && b.Key is ColumnHeader && b.Key.Band == column.Band && b.Key != column.Header);
				if (target.Key != null)
					column.Header.VisiblePosition = ((ColumnHeader)target.Key).VisiblePosition + (e.X >= target.Value.X + target.Value.Width / 2 ? 1 : 0);
			}
			else if (this.groupByPressInBox && dragged && !overBox)
				this.ChangeGroupBy(column, () => column.Band.SortedColumns.Remove(column));
			else if (this.groupByPressInBox && !dragged)
				this.ChangeGroupBy(column, () =>
				{
					column.SortIndicator = column.SortIndicator == SortIndicator.Descending ? SortIndicator.Ascending : SortIndicator.Descending;
					column.Band.SortedColumns.RefreshSort(true);
				});
			this.Invalidate();
		}

		/// <summary>Changes the band's grouping or group sort after BeforeSortChange (which can cancel), then raises AfterSortChange.</summary>
		private void ChangeGroupBy(UltraGridColumn column, Action change)
		{
			BeforeSortChangeEventArgs before = new BeforeSortChangeEventArgs();
			if (this.BeforeSortChange != null)
				this.BeforeSortChange(this, before);
			if (before.Cancel)
				return;
			change();
			if (this.AfterSortChange != null)
				this.AfterSortChange(this, new BandEventArgs { Band = column.Band });
		}

		/// <summary>A double click on a group-by row expands or collapses it where the expansion style allows double clicks.</summary>
		private void OnGroupByDoubleClick(object sender, MouseEventArgs e)
		{
			int y;
			UltraGridGroupByRow row = e.Button == MouseButtons.Left ? this.GetLineAt(e.Location, out y) as UltraGridGroupByRow : null;
			if (row == null)
				return;
			GroupByRowExpansionStyle style = this.GroupByExpansionStyle(row.Band);
			if (style == GroupByRowExpansionStyle.Default || style == GroupByRowExpansionStyle.DoubleClick || style == GroupByRowExpansionStyle.ExpansionIndicatorAndDoubleClick)
				row.Expanded = !row.Expanded;
		}
	}
}
