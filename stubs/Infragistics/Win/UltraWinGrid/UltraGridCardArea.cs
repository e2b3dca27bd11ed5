// Stand-in for the vendor control library (not its code): the grid's own layout of a card view band's rows (no vendor type):
// one card a row (the MergedLabels style shows the labels once at the area's left), in rows of cards (columns filled top to bottom that scroll sideways where the rows are limited), as set by the band's CardSettings (Style, Width, LabelWidth, AutoFit,
// ShowCaption, MaxCardAreaRows/Cols, CardScrollbars) and Override.CardSpacing. Bounds are relative to the area's top.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	internal sealed class UltraGridCardArea
	{
		/// <summary>The first card column in view, kept per rows collection while the grid lays its cards out again.</summary>
		private static readonly ConditionalWeakTable<RowsCollection, StrongBox<int>> firstColumns = new ConditionalWeakTable<RowsCollection, StrongBox<int>>();

		internal sealed class Card
		{
			internal UltraGridRow Row;
			internal Rectangle Bounds;
			internal Rectangle Caption;
			internal Rectangle CompressButton;
			internal readonly List<KeyValuePair<UltraGridColumn, Rectangle>> Labels = new List<KeyValuePair<UltraGridColumn, Rectangle>>();
			internal readonly List<KeyValuePair<UltraGridColumn, Rectangle>> Values = new List<KeyValuePair<UltraGridColumn, Rectangle>>();
		}

		internal RowsCollection Rows { get; private set; }
		internal UltraGridBand Band { get { return this.Rows.Band; } }
		internal Rectangle Bounds { get; private set; }
		internal int LineCount { get; private set; }
		internal int LabelWidth { get; private set; }
		internal readonly List<Card> Cards = new List<Card>();
		/// <summary>The labels of the MergedLabels style: once a row of cards, in one label area at the area's left (the cards hold only values).</summary>
		internal readonly List<KeyValuePair<UltraGridColumn, Rectangle>> Labels = new List<KeyValuePair<UltraGridColumn, Rectangle>>();
		/// <summary>The rows of every card, shown or scrolled out of view, in card order.</summary>
		internal readonly List<UltraGridRow> CardRows = new List<UltraGridRow>();
		internal int RowsPerColumn { get; private set; }
		internal int FirstColumn { get; private set; }
		internal int VisibleColumns { get; private set; }
		internal int TotalColumns { get; private set; }
		/// <summary>The card scroll bar, shown where cards overflow the area and the band's CardScrollbars allow one; else empty.</summary>
		internal Rectangle Scrollbar { get; private set; }

		internal bool Overflows
		{
			get { return this.TotalColumns > this.VisibleColumns; }
		}

		/// <summary>The text of the first shown column's cell (the card's caption).</summary>
		internal static string CaptionText(UltraGridRow row)
		{
			UltraGridColumn first = ShownColumns(row.Band).FirstOrDefault();
			return first == null ? string.Empty : row.Cells[first].Text;
		}

		internal static List<UltraGridColumn> ShownColumns(UltraGridBand band)
		{
			return band.Columns.Cast<UltraGridColumn>().Where(c => !c.Hidden).OrderBy(c => c.Header.VisiblePosition).ToList();
		}

		/// <summary>Lays the shown rows out as cards in an area at left, width wide; height is the grid's room, which the rows of cards fill where the card scroll bar can show.</summary>
		internal static UltraGridCardArea Build(RowsCollection rows, UltraGridOverride layoutOverride, int left, int width, int height, int lineHeight, Font font)
		{
			UltraGridCardArea area = new UltraGridCardArea { Rows = rows };
			UltraGridBand band = rows.Band;
			UltraGridCardSettings settings = band.CardSettings;
			area.CardRows.AddRange(rows.Where(r => !r.HiddenResolved && r.ListObject != null));
			int count = area.CardRows.Count;
			if (count == 0)
				return null;
			List<UltraGridColumn> columns = ShownColumns(band);
			int spacing = band.Override.CardSpacing > 0 ? band.Override.CardSpacing : layoutOverride.CardSpacing > 0 ? layoutOverride.CardSpacing : 6;
			area.LabelWidth = settings.LabelWidth > 0 ? settings.LabelWidth
				: columns.Select(c => TextRenderer.MeasureText(c.Header.Caption ?? string.Empty, font).Width + 10).DefaultIfEmpty(60).Max();
			bool merged = settings.Style == CardStyle.MergedLabels;
			int cardLabel = merged ? 0 : area.LabelWidth;
			int cardsLeft = merged ? left + 1 + area.LabelWidth : left;
			width -= cardsLeft - left;
			int cardWidth = Math.Max(settings.Width > 0 ? settings.Width : cardLabel + 150, cardLabel + 20);
			int visible = Math.Max(1, (width - spacing) / (cardWidth + spacing));
			if (settings.MaxCardAreaCols > 0)
				visible = Math.Min(visible, settings.MaxCardAreaCols);
			if (settings.AutoFit)
			{
				visible = Math.Min(visible, count);
				cardWidth = Math.Max(cardLabel + 20, (width - spacing * (visible + 1)) / visible);
			}
			bool caption = settings.ShowCaption || settings.Style == CardStyle.Compressed;
			// A card: its caption line, then a label/value line a shown column (none while compressed; VariableHeight leaves out empty values).
			List<List<UltraGridColumn>> cardLines = area.CardRows.Select(r => r.IsCardCompressed ? new List<UltraGridColumn>()
				: columns.Where(c => settings.Style != CardStyle.VariableHeight || !string.IsNullOrEmpty(r.Cells[c].Text)).ToList()).ToList();
			int[] heights = cardLines.Select(l => ((caption ? 1 : 0) + l.Count) * lineHeight + 2).ToArray();
			bool scrollable = settings.CardScrollbars != CardScrollbars.None && settings.CardScrollbars != CardScrollbars.Never;
			int rowsCap = settings.MaxCardAreaRows > 0 ? settings.MaxCardAreaRows
				: scrollable ? Math.Max(1, (height - lineHeight - spacing) / (heights.Max() + spacing)) : int.MaxValue;
			area.RowsPerColumn = Math.Max(1, Math.Min(rowsCap, (count + visible - 1) / visible));
			area.TotalColumns = rowsCap == int.MaxValue ? Math.Min(visible, count) : (count + area.RowsPerColumn - 1) / area.RowsPerColumn;
			area.VisibleColumns = Math.Min(visible, area.TotalColumns);
			StrongBox<int> first = firstColumns.GetOrCreateValue(rows);
			first.Value = Math.Max(0, Math.Min(first.Value, area.TotalColumns - area.VisibleColumns));
			area.FirstColumn = first.Value;
			// Where the area's rows of cards are limited, cards fill each column top to bottom and the columns scroll sideways;
			// else they fill each row of cards left to right and the area grows down.
			area.byColumns = rowsCap != int.MaxValue;
			int[] columnHeights = new int[area.TotalColumns];
			for (int i = 0; i < count; i++)
			{
				int column = area.ColumnOf(i);
				int y = columnHeights[column] + spacing;
				if (column >= area.FirstColumn && column < area.FirstColumn + area.VisibleColumns)
					area.Cards.Add(area.LayOutCard(area.CardRows[i], cardLines[i], new Rectangle(cardsLeft + spacing + (column - area.FirstColumn) * (cardWidth + spacing), y, cardWidth, heights[i]), caption, lineHeight, settings.Style == CardStyle.Compressed, cardLabel));
				columnHeights[column] = y + heights[i];
			}
			if (merged)
				foreach (Card card in area.Cards.GroupBy(c => c.Bounds.Y).Select(g => g.OrderByDescending(c => c.Values.Count).First()))
					area.Labels.AddRange(card.Values.Select(v => new KeyValuePair<UltraGridColumn, Rectangle>(v.Key, new Rectangle(left + 1, v.Value.Y, area.LabelWidth, lineHeight))));
			int stackHeight = columnHeights.Max() + spacing;
			bool bar = area.Overflows && scrollable;
			int areaHeight = stackHeight + (bar ? lineHeight : 0);
			area.LineCount = Math.Max(1, (areaHeight + lineHeight - 1) / lineHeight);
			area.Bounds = new Rectangle(left, 0, width + cardsLeft - left, area.LineCount * lineHeight);
			area.Scrollbar = bar ? new Rectangle(cardsLeft, area.Bounds.Bottom - lineHeight, width, lineHeight) : Rectangle.Empty;
			return area;
		}

		private bool byColumns;

		private int ColumnOf(int index)
		{
			return this.byColumns ? index / this.RowsPerColumn : index % this.TotalColumns;
		}

		private Card LayOutCard(UltraGridRow row, List<UltraGridColumn> lines, Rectangle bounds, bool caption, int lineHeight, bool compressStyle, int labelWidth)
		{
			Card card = new Card { Row = row, Bounds = bounds };
			int y = bounds.Y + 1;
			if (caption)
			{
				card.Caption = new Rectangle(bounds.X + 1, y, bounds.Width - 2, lineHeight);
				if (compressStyle)
					card.CompressButton = new Rectangle(card.Caption.Right - lineHeight + 4, y + 4, lineHeight - 8, lineHeight - 8);
				y += lineHeight;
			}
			labelWidth = Math.Min(labelWidth, bounds.Width - 20);
			foreach (UltraGridColumn column in lines)
			{
				if (labelWidth > 0)
					card.Labels.Add(new KeyValuePair<UltraGridColumn, Rectangle>(column, new Rectangle(bounds.X + 1, y, labelWidth, lineHeight)));
				card.Values.Add(new KeyValuePair<UltraGridColumn, Rectangle>(column, new Rectangle(bounds.X + 1 + labelWidth, y, bounds.Width - 2 - labelWidth, lineHeight)));
				y += lineHeight;
			}
			return card;
		}

		/// <summary>Scrolls the cards by that many card columns; false when nothing moved.</summary>
		internal bool ScrollColumns(int step)
		{
			int target = Math.Max(0, Math.Min(this.FirstColumn + step, this.TotalColumns - this.VisibleColumns));
			if (target == this.FirstColumn)
				return false;
			firstColumns.GetOrCreateValue(this.Rows).Value = target;
			return true;
		}

		/// <summary>Scrolls the cards so the row's card is in view; false when it already is or has no card here.</summary>
		internal bool ScrollIntoView(UltraGridRow row)
		{
			int index = this.CardRows.IndexOf(row);
			if (index < 0)
				return false;
			int column = this.ColumnOf(index);
			if (column < this.FirstColumn)
				return this.ScrollColumns(column - this.FirstColumn);
			if (column >= this.FirstColumn + this.VisibleColumns)
				return this.ScrollColumns(column - this.FirstColumn - this.VisibleColumns + 1);
			return false;
		}
	}
}
