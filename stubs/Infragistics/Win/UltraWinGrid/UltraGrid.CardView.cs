// Stand-in for the vendor control library (not its code): the grid's card view (the rest of the grid is in UltraGrid.cs). A band
// whose CardView is on shows its rows as cards in a card area (UltraGridCardArea) that takes as many of the grid's lines as it is
// high: a caption, then a label/value line a shown column (MergedLabels: values only, the labels once at the area's left). A click on a card makes its row active (and selected where a click selects rows), a click on a value
// edits the cell as in a row, the caption button of a Compressed card compresses or expands it, a label's right edge sizes the
// labels (where AllowLabelSizing), and cards that overflow the area scroll by the card scroll bar or the mouse wheel.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private UltraGridBand labelSizingBand;
		private int labelSizingOffset;

		/// <summary>Adds a card view band's card area to the lines, once per line it covers; false for a band not in card view.</summary>
		private bool AddCardAreaLines(RowsCollection rows, List<object> lines)
		{
			if (!rows.Band.CardView)
				return false;
			int left = this.RowIndent(rows.Band);
			UltraGridCardArea area = UltraGridCardArea.Build(rows, this.displayLayout.Override, left, Math.Max(0, this.ClientSize.Width - left), this.ClientSize.Height - lines.Count(l => l is GroupByBox || (l is BandHeaderLine && ((BandHeaderLine)l).Rows == rows)) * this.LineHeight, this.LineHeight, this.Font);
			if (area != null)
				for (int i = 0; i < area.LineCount; i++)
					lines.Add(area);
			return true;
		}

		/// <summary>The rows the lines show, top to bottom: a card area stands for the rows of all its cards.</summary>
		private IEnumerable<UltraGridRow> ShownLineRows(List<object> lines)
		{
			for (int i = 0; i < lines.Count; i++)
			{
				UltraGridCardArea area = lines[i] as UltraGridCardArea;
				if (area == null && lines[i] is UltraGridRow && !IsNextHeaderLine(lines, i))
					yield return (UltraGridRow)lines[i];
				else if (area != null && (i == 0 || lines[i - 1] != area))
					foreach (UltraGridRow row in area.CardRows)
						yield return row;
			}
		}

		/// <summary>The card area holding the row's card, with the area's top; null where the row has no card.</summary>
		private UltraGridCardArea CardAreaOf(UltraGridRow row, List<object> lines, out int top)
		{
			top = 0;
			UltraGridCardArea area = lines.OfType<UltraGridCardArea>().FirstOrDefault(a => a.CardRows.Contains(row));
			if (area != null)
				top = this.LineTop(lines.IndexOf(area));
			return area;
		}

		private static Rectangle Moved(Rectangle bounds, int top)
		{
			bounds.Offset(0, top);
			return bounds;
		}

		/// <summary>The bounds of the row's card in view, or null.</summary>
		private Rectangle? GetCardRect(UltraGridRow row, List<object> lines)
		{
			int top;
			UltraGridCardArea area = this.CardAreaOf(row, lines, out top);
			UltraGridCardArea.Card card = area == null ? null : area.Cards.FirstOrDefault(c => c.Row == row);
			return card == null ? (Rectangle?)null : Moved(card.Bounds, top);
		}

		/// <summary>The bounds of the cell's value on its card in view, or null.</summary>
		private Rectangle? GetCardCellRect(UltraGridCell cell, List<object> lines)
		{
			int top;
			UltraGridCardArea area = this.CardAreaOf(cell.Row, lines, out top);
			UltraGridCardArea.Card card = area == null ? null : area.Cards.FirstOrDefault(c => c.Row == cell.Row);
			if (card == null)
				return null;
			foreach (KeyValuePair<UltraGridColumn, Rectangle> value in card.Values)
				if (value.Key == cell.Column)
					return Moved(value.Value, top);
			return null;
		}

		/// <summary>The card area at the point with its top, and the card there (null between cards).</summary>
		private UltraGridCardArea GetCardAreaAt(Point point, out int top, out UltraGridCardArea.Card card)
		{
			card = null;
			top = 0;
			List<object> lines = this.GetLines();
			int index = this.LineIndexAt(point.Y);
			UltraGridCardArea area = index >= 0 && index < lines.Count ? lines[index] as UltraGridCardArea : null;
			if (area == null)
				return null;
			top = this.LineTop(lines.IndexOf(area));
			int areaTop = top;
			card = area.Cards.FirstOrDefault(c => Moved(c.Bounds, areaTop).Contains(point));
			return area;
		}

		/// <summary>The cell whose value shows on a card at the point, or null.</summary>
		private UltraGridCell GetCardCellAt(Point point)
		{
			int top;
			UltraGridCardArea.Card card;
			this.GetCardAreaAt(point, out top, out card);
			if (card == null)
				return null;
			foreach (KeyValuePair<UltraGridColumn, Rectangle> value in card.Values)
				if (Moved(value.Value, top).Contains(point) && !card.Row.Cells[value.Key].Hidden)
					return card.Row.Cells[value.Key];
			return null;
		}

		/// <summary>The band whose label edge (a card's label's right edge) is at the point, where its labels can be sized; else null.</summary>
		private UltraGridBand GetLabelEdgeAt(Point point, out int edge)
		{
			edge = 0;
			int top;
			UltraGridCardArea.Card card;
			UltraGridCardArea area = this.GetCardAreaAt(point, out top, out card);
			if (area == null || !area.Band.CardSettings.AllowLabelSizing)
				return null;
			foreach (KeyValuePair<UltraGridColumn, Rectangle> label in card != null ? card.Labels : area.Labels)
			{
				Rectangle bounds = Moved(label.Value, top);
				if (point.Y >= bounds.Top && point.Y < bounds.Bottom && Math.Abs(point.X - bounds.Right) <= 3)
				{
					edge = bounds.Right;
					return area.Band;
				}
			}
			return null;
		}

		/// <summary>A left press in a card area: the card scroll bar scrolls, a label edge starts sizing the labels, a Compressed card's caption button compresses or expands it, and elsewhere on a card (not on a value, which edits as a cell) its row becomes active (and selected where a click selects rows). False where the press is for the cell path.</summary>
		private bool OnCardAreaMouseDown(Point point)
		{
			int top;
			UltraGridCardArea.Card card;
			UltraGridCardArea area = this.GetCardAreaAt(point, out top, out card);
			if (area == null)
				return false;
			Rectangle bar = Moved(area.Scrollbar, top);
			if (bar.Contains(point))
			{
				this.EndCellEdit(true);
				int thumbLeft, thumbWidth;
				this.CardThumb(area, bar, out thumbLeft, out thumbWidth);
				area.ScrollColumns(point.X < bar.X + this.LineHeight ? -1 : point.X >= bar.Right - this.LineHeight ? 1 : point.X < thumbLeft ? -area.VisibleColumns : point.X >= thumbLeft + thumbWidth ? area.VisibleColumns : 0);
				this.Invalidate();
				return true;
			}
			int edge;
			UltraGridBand sizing = this.GetLabelEdgeAt(point, out edge);
			if (sizing != null)
			{
				this.EndCellEdit(true);
				this.labelSizingBand = sizing;
				this.labelSizingOffset = edge - point.X;
				this.Capture = true;
				return true;
			}
			if (card == null)
				return true;
			if (this.GetCardCellAt(point) != null)
				return false;
			this.EndCellEdit(true);
			if (!card.CompressButton.IsEmpty && Moved(card.CompressButton, top).Contains(point))
				card.Row.IsCardCompressed = !card.Row.IsCardCompressed;
			this.ActiveRow = card.Row;
			this.SelectRowOnClick(card.Row, Control.ModifierKeys);
			this.Invalidate();
			return true;
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			// Hovering changes no line: the move's handlers share one layout of the lines.
			this.heldLines = e.Button == MouseButtons.None ? this.GetLines() : null;
			try
			{
				this.MoveMouse(e);
			}
			finally
			{
				this.heldLines = null;
			}
		}

		/// <summary>While labels are sized the band's LabelWidth follows the mouse; over a label edge that sizes the cursor shows it.</summary>
		private void MoveMouse(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			this.TrackElementsUnderMouse(e.Location);
			if (this.labelSizingBand != null)
			{
				int left = this.RowIndent(this.labelSizingBand);
				UltraGridCardArea.Card card = this.labelSizingBand.CardSettings.Style == CardStyle.MergedLabels ? null : this.GetLines().OfType<UltraGridCardArea>().Where(a => a.Band == this.labelSizingBand).SelectMany(a => a.Cards).FirstOrDefault(c => c.Bounds.Left <= e.X + this.labelSizingOffset && c.Bounds.Right > e.X);
				if (card != null)
					left = card.Bounds.Left;
				this.labelSizingBand.CardSettings.LabelWidth = Math.Max(20, e.X + this.labelSizingOffset - left - 1);
				this.Invalidate();
				return;
			}
			int edge;
			if (e.Button != MouseButtons.None)
				return;
			if (this.GetLabelEdgeAt(e.Location, out edge) != null)
				this.Cursor = Cursors.VSplit;
			else if (this.Cursor == Cursors.VSplit)
				this.Cursor = Cursors.Default;
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			if (this.labelSizingBand == null)
				return;
			this.labelSizingBand = null;
			this.Capture = false;
		}

		/// <summary>The mouse wheel over a card area whose cards overflow it scrolls its cards; false where it scrolls nothing there.</summary>
		private bool ScrollCardAreaAt(Point point, int step)
		{
			int top;
			UltraGridCardArea.Card card;
			UltraGridCardArea area = this.GetCardAreaAt(point, out top, out card);
			if (area == null || !area.ScrollColumns(step))
				return false;
			this.EndCellEdit(true);
			this.Invalidate();
			return true;
		}

		/// <summary>Scrolls the row's card into view (the card columns, then the grid); false where the row has no card.</summary>
		private bool ScrollCardIntoView(UltraGridRow row)
		{
			List<object> lines = this.GetLines();
			int top;
			UltraGridCardArea area = this.CardAreaOf(row, lines, out top);
			if (area == null)
				return false;
			area.ScrollIntoView(row);
			Rectangle? bounds = this.GetCardRect(row, this.GetLines());
			if (bounds.HasValue && bounds.Value.Top < 0)
				this.scrollOffset += bounds.Value.Top;
			else if (bounds.HasValue && bounds.Value.Bottom > this.ClientSize.Height)
				this.scrollOffset += Math.Min(bounds.Value.Top, bounds.Value.Bottom - this.ClientSize.Height);
			this.Invalidate();
			return true;
		}

		private void CardThumb(UltraGridCardArea area, Rectangle bar, out int left, out int width)
		{
			int track = Math.Max(0, bar.Width - 2 * this.LineHeight);
			width = Math.Max(8, track * area.VisibleColumns / Math.Max(1, area.TotalColumns));
			left = bar.X + this.LineHeight + (track - width) * area.FirstColumn / Math.Max(1, area.TotalColumns - area.VisibleColumns);
		}

		/// <summary>Draws the card area whose first line is lines[index] (later lines of the same area draw nothing).</summary>
		private void DrawCardArea(Graphics graphics, List<object> lines, int index)
		{
			UltraGridCardArea area = (UltraGridCardArea)lines[index];
			int top = this.LineTop(index);
			if ((index > 0 && lines[index - 1] == area) || top > this.ClientSize.Height || top + area.Bounds.Height < 0)
				return;
			UltraGridBand band = area.Band;
			UltraGridOverride layout = this.displayLayout.Override;
			Func<Func<UltraGridOverride, Appearance>, Func<Appearance, Color>, Color, Color> pick = (appearance, color, fallback) =>
				!color(appearance(band.Override)).IsEmpty ? color(appearance(band.Override)) : !color(appearance(layout)).IsEmpty ? color(appearance(layout)) : fallback;
			using (Brush back = new SolidBrush(pick(o => o.CardAreaAppearance, a => a.BackColor, SystemColors.AppWorkspace)))
				graphics.FillRectangle(back, Moved(area.Bounds, top));
			TextFormatFlags flags = TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix;
			Color cellBack = pick(o => o.CellAppearance, a => a.BackColor, SystemColors.Window);
			// The labels take the band's, else the layout's header appearance (colours, bold ...).
			Color labelBack = pick(o => o.HeaderAppearance, a => a.BackColor, SystemColors.Control);
			Font labelFont = new[] { band.Override.HeaderAppearance, layout.HeaderAppearance }.Select(a => AppearancePainting.CreateFont(this.Font, a.FontData)).FirstOrDefault(f => f != null);
			Color labelFore = pick(o => o.HeaderAppearance, a => a.ForeColor, SystemColors.ControlText);
			foreach (KeyValuePair<UltraGridColumn, Rectangle> label in area.Labels)
			{
				using (Brush back = new SolidBrush(labelBack))
					graphics.FillRectangle(back, Moved(label.Value, top));
				TextRenderer.DrawText(graphics, label.Key.Header.Caption, labelFont ?? this.Font, Rectangle.Inflate(Moved(label.Value, top), -3, 0), labelFore, flags);
			}
			foreach (UltraGridCardArea.Card card in area.Cards)
			{
				Rectangle bounds = Moved(card.Bounds, top);
				bool highlighted = card.Row == this.ActiveRow || this.selected.Rows.Contains(card.Row);
				using (Brush back = new SolidBrush(cellBack))
					graphics.FillRectangle(back, bounds);
				if (!card.Caption.IsEmpty)
				{
					Rectangle caption = Moved(card.Caption, top);
					Color captionBack = highlighted ? pick(o => o.SelectedCardCaptionAppearance, a => a.BackColor, SystemColors.Highlight) : pick(o => o.CardCaptionAppearance, a => a.BackColor, SystemColors.Control);
					Color captionFore = highlighted ? pick(o => o.SelectedCardCaptionAppearance, a => a.ForeColor, SystemColors.HighlightText) : pick(o => o.CardCaptionAppearance, a => a.ForeColor, SystemColors.ControlText);
					using (Brush back = new SolidBrush(captionBack))
						graphics.FillRectangle(back, caption);
					Rectangle text = Rectangle.Inflate(caption, -3, 0);
					if (!card.CompressButton.IsEmpty)
					{
						Rectangle button = Moved(card.CompressButton, top);
						text.Width = Math.Max(0, button.Left - 2 - text.X);
						graphics.FillRectangle(SystemBrushes.Window, button);
						graphics.DrawRectangle(SystemPens.ControlDark, button);
						int middle = button.Top + button.Height / 2;
						graphics.DrawLine(SystemPens.ControlText, button.Left + 2, middle, button.Right - 2, middle);
						if (card.Row.IsCardCompressed)
							graphics.DrawLine(SystemPens.ControlText, button.Left + button.Width / 2, button.Top + 2, button.Left + button.Width / 2, button.Bottom - 2);
					}
					TextRenderer.DrawText(graphics, UltraGridCardArea.CaptionText(card.Row), this.Font, text, captionFore, flags);
				}
				for (int i = 0; i < card.Values.Count; i++)
				{
					Rectangle value = Moved(card.Values[i].Value, top);
					if (i < card.Labels.Count)
					{
						Rectangle label = Moved(card.Labels[i].Value, top);
						using (Brush back = new SolidBrush(labelBack))
							graphics.FillRectangle(back, label);
						graphics.DrawRectangle(SystemPens.ControlDark, label.X, label.Y, label.Width - 1, label.Height - 1);
						TextRenderer.DrawText(graphics, card.Labels[i].Key.Header.Caption, labelFont ?? this.Font, Rectangle.Inflate(label, -3, 0), labelFore, flags);
					}
					UltraGridCell cell = card.Row.Cells[card.Values[i].Key];
					bool cellSelected = this.selected.Cells.Contains(cell);
					if (cellSelected)
						graphics.FillRectangle(SystemBrushes.Highlight, value);
					Color fore = cell.HasAppearance && !cell.Appearance.ForeColor.IsEmpty ? cell.Appearance.ForeColor
						: cell.Column.HasCellAppearance && !cell.Column.CellAppearance.ForeColor.IsEmpty ? cell.Column.CellAppearance.ForeColor : this.OverrideForeColor(band);
					TextRenderer.DrawText(graphics, cell.Text, this.Font, Rectangle.Inflate(value, -3, 0), cellSelected ? SystemColors.HighlightText : fore, flags);
					graphics.DrawLine(SystemPens.ControlLight, value.Left, value.Bottom - 1, value.Right - 1, value.Bottom - 1);
					if (cell == this.activeCell)
						ControlPaint.DrawFocusRectangle(graphics, Rectangle.Inflate(value, -1, -1));
				}
				graphics.DrawRectangle(highlighted && card.Caption.IsEmpty ? SystemPens.Highlight : SystemPens.ControlDarkDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
			}
			if (labelFont != null)
				labelFont.Dispose();
			// An area without its bar has none to draw (an empty rectangle moved below the top is no longer empty).
			if (area.Scrollbar.IsEmpty)
				return;
			Rectangle bar = Moved(area.Scrollbar, top);
			graphics.FillRectangle(SystemBrushes.ControlLight, bar);
			ControlPaint.DrawScrollButton(graphics, new Rectangle(bar.X, bar.Y, this.LineHeight, bar.Height), ScrollButton.Left, area.FirstColumn > 0 ? ButtonState.Normal : ButtonState.Inactive);
			ControlPaint.DrawScrollButton(graphics, new Rectangle(bar.Right - this.LineHeight, bar.Y, this.LineHeight, bar.Height), ScrollButton.Right, area.FirstColumn + area.VisibleColumns < area.TotalColumns ? ButtonState.Normal : ButtonState.Inactive);
			int thumbLeft, thumbWidth;
			this.CardThumb(area, bar, out thumbLeft, out thumbWidth);
			ControlPaint.DrawButton(graphics, new Rectangle(thumbLeft, bar.Y + 1, thumbWidth, bar.Height - 2), ButtonState.Normal);
		}
	}
}
