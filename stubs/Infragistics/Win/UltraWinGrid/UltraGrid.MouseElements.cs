// Stand-in for the vendor control library (not its code): the grid's MouseEnterElement and MouseLeaveElement (the rest of the
// grid is in UltraGrid.cs). As the mouse moves over the grid, the elements it leaves (the deepest first) raise MouseLeaveElement
// and those it enters (the outermost first) MouseEnterElement; the grid then repaints, so appearances the handlers set show.
// Also the row and cell colours of appearances, row selectors, auto preview lines, row connectors, and the layout's background picture.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private List<UIElement> elementsUnderMouse = new List<UIElement>();

		/// <summary>Raises the leave and enter events for the change of the elements under the point (none: the mouse left the grid).</summary>
		private void TrackElementsUnderMouse(Point? point)
		{
			this.SetHotElements(point);
			List<UIElement> chain = new List<UIElement>();
			if (point.HasValue)
			{
				this.SyncUIElement();
				for (UIElement element = this.displayLayout.UIElement.ElementFromPoint(point.Value); element != null; element = element.Parent)
					chain.Insert(0, element);
			}
			// The elements are made again on each layout: one stands for the same element when its type and context match.
			int same = 0;
			while (same < chain.Count && same < this.elementsUnderMouse.Count && chain[same].GetType() == this.elementsUnderMouse[same].GetType()
				&& chain[same].PrimaryContext == this.elementsUnderMouse[same].PrimaryContext)
				same++;
			if (same == chain.Count && same == this.elementsUnderMouse.Count)
			{
				// The new elements keep the tool tip items that handlers gave the ones they stand for.
				for (int i = 0; i < chain.Count; i++)
					chain[i].ToolTipItem = this.elementsUnderMouse[i].ToolTipItem;
				this.elementsUnderMouse = chain;
				return;
			}
			List<UIElement> left = this.elementsUnderMouse;
			this.elementsUnderMouse = chain;
			for (int i = left.Count - 1; i >= same; i--)
				if (this.MouseLeaveElement != null)
					this.MouseLeaveElement(this, new UIElementEventArgs(left[i]));
			for (int i = same; i < chain.Count; i++)
				if (this.MouseEnterElement != null)
					this.MouseEnterElement(this, new UIElementEventArgs(chain[i]));
			this.Redraw();
		}

		/// <summary>The colour a row's appearance sets, else a fixed row's fixed row appearances, else its band's or the layout's alternate row appearance on every second row (Empty: none).</summary>
		private Color RowColor(UltraGridRow row, bool back)
		{
			Color color = back ? row.Appearance.BackColor : row.Appearance.ForeColor;
			if (color.IsEmpty)
				color = this.FixedRowColor(row, back);
			if (color.IsEmpty && row.Index % 2 == 1)
				foreach (UltraGridOverride settings in new[] { row.Band.Override, this.displayLayout.Override })
					if (color.IsEmpty && settings != null)
						color = back ? settings.RowAlternateAppearance.BackColor : settings.RowAlternateAppearance.ForeColor;
			return color;
		}

		/// <summary>The back colour of the cell's appearance, else its hot track colour, else its data error colour, else its value-based appearance, else its column's cell appearance, else a fixed column's fixed cell appearance, else its row's, else the band's or the layout's cell appearance (Empty: none).</summary>
		private Color CellBackColor(UltraGridCell cell, Appearance valueAppearance)
		{
			if (cell.HasAppearance && !cell.Appearance.BackColor.IsEmpty)
				return cell.Appearance.BackColor;
			Color hotBack = this.HotCellColor(cell, appearance => appearance.BackColor);
			if (!hotBack.IsEmpty)
				return hotBack;
			Color errorBack = this.DataErrorColor(cell, true);
			if (!errorBack.IsEmpty)
				return errorBack;
			if (valueAppearance != null && !valueAppearance.BackColor.IsEmpty)
				return valueAppearance.BackColor;
			if (cell.Column.HasCellAppearance && !cell.Column.CellAppearance.BackColor.IsEmpty)
				return cell.Column.CellAppearance.BackColor;
			Color fixedBack = this.FixedCellColor(cell.Column, appearance => appearance.BackColor);
			if (!fixedBack.IsEmpty)
				return fixedBack;
			Color rowColor = this.RowColor(cell.Row, true);
			return rowColor.IsEmpty ? this.OverrideBackColor(cell.Row.Band, o => o.CellAppearance, SystemColors.Window) : rowColor;
		}

		/// <summary>
		/// The back colour the band's, else the layout's override appearance (part) sets (else the default where it takes its alpha level),
		/// at its alpha level where it takes one, so a background picture shows through; Empty where neither sets one.
		/// </summary>
		private Color OverrideBackColor(UltraGridBand band, Func<UltraGridOverride, Appearance> part, Color defaultBack)
		{
			foreach (UltraGridOverride settings in new[] { band.Override, this.displayLayout.Override })
			{
				Appearance appearance = settings == null ? null : part(settings);
				if (appearance != null && appearance.BackColorAlpha == Alpha.UseAlphaLevel && appearance.AlphaLevel > 0)
					return Color.FromArgb(Math.Min(255, (int)appearance.AlphaLevel), appearance.BackColor.IsEmpty ? defaultBack : appearance.BackColor);
				if (appearance != null && !appearance.BackColor.IsEmpty)
					return appearance.BackColor;
			}
			return Color.Empty;
		}

		/// <summary>The text colour the band's, else the layout's override cell appearance, else their row appearance sets; else the grid's.</summary>
		private Color OverrideForeColor(UltraGridBand band)
		{
			Color fore = new[] { band.Override.CellAppearance, this.displayLayout.Override.CellAppearance, band.Override.RowAppearance, this.displayLayout.Override.RowAppearance }
				.Select(a => a.ForeColor).FirstOrDefault(c => !c.IsEmpty);
			return fore.IsEmpty ? this.ForeColor : fore;
		}

		/// <summary>The colour as the cell's own appearance's alpha setting (which) draws it: at its alpha level, not at all (Transparent), or opaque.</summary>
		private static Color CellAlphaColor(UltraGridCell cell, Func<Appearance, Alpha> which, Color color)
		{
			Alpha alpha = cell.HasAppearance && !color.IsEmpty ? which(cell.Appearance) : Alpha.Default;
			if (alpha == Alpha.UseAlphaLevel && cell.Appearance.AlphaLevel > 0)
				return Color.FromArgb(Math.Min(255, (int)cell.Appearance.AlphaLevel), color);
			return alpha == Alpha.Transparent ? Color.FromArgb(0, color) : alpha == Alpha.Opaque ? Color.FromArgb(255, color) : color;
		}

		/// <summary>The appearance the column's value-based appearance gives the cell's value (null where none applies).</summary>
		private static Appearance ValueBasedAppearance(UltraGridCell cell)
		{
			ConditionValueAppearance conditions = cell.Column.ValueBasedAppearance as ConditionValueAppearance;
			return conditions == null || cell.Row.ListObject == null ? null : conditions.GetAppearance(cell.Value);
		}

		/// <summary>The layout appearance's background picture behind the rows (stretched over the grid, else tiled), its current frame through a 32-bit copy (libgdiplus draws no indexed GIF frame).</summary>
		private void DrawImageBackground(Graphics graphics)
		{
			if (this.displayLayout.Appearance.ImageBackground == null)
				return;
			using (Bitmap image = new Bitmap(this.displayLayout.Appearance.ImageBackground))
				if (this.displayLayout.Appearance.ImageBackgroundStyle == ImageBackgroundStyle.Stretched)
					graphics.DrawImage(image, this.ClientRectangle);
				else
					using (TextureBrush brush = new TextureBrush(image))
						graphics.FillRectangle(brush, this.ClientRectangle);
		}

		/// <summary>The width of the band's row selectors: shown unless the band's, else the layout's RowSelectors is False; the band's, else the layout's RowSelectorWidth where set, else twice as wide where they hold the fixed row button, and wide enough for the active row's mark and the largest number (at least two digits) where they number the rows.</summary>
		private int RowSelectorWidth(UltraGridBand band)
		{
			DefaultableBoolean show = band.Override.RowSelectors != DefaultableBoolean.Default ? band.Override.RowSelectors : this.displayLayout.Override.RowSelectors;
			int width = band.Override.RowSelectorWidth > 0 ? band.Override.RowSelectorWidth : this.displayLayout.Override.RowSelectorWidth;
			int numbered = this.RowSelectorNumberStyleOf(band) == RowSelectorNumberStyle.RowIndex ? 13 + System.Windows.Forms.TextRenderer.MeasureText(Math.Max(this.Rows.Count, 99).ToString(), this.Font).Width : 0;
			return show == DefaultableBoolean.False ? 0 : width > 0 ? width : Math.Max(numbered, Infragistics.Win.Touch.UltraTouchProvider.Scale(this, BandIndent * (this.ShowsFixedRowButton(band) ? 2 : 1)));
		}

		/// <summary>The band's, else the layout's RowSelectorStyle.</summary>
		private HeaderStyle RowSelectorStyleOf(UltraGridBand band)
		{
			return band.Override.RowSelectorStyle != HeaderStyle.Default ? band.Override.RowSelectorStyle : this.displayLayout.Override.RowSelectorStyle;
		}

		/// <summary>The band's, else the layout's RowSelectorNumberStyle.</summary>
		private RowSelectorNumberStyle RowSelectorNumberStyleOf(UltraGridBand band)
		{
			return band.Override.RowSelectorNumberStyle != RowSelectorNumberStyle.None ? band.Override.RowSelectorNumberStyle : this.displayLayout.Override.RowSelectorNumberStyle;
		}

		/// <summary>A row's selector left of its cells, in its selector appearance's back colour (a fixed row's in the fixed row selector appearance's, else the band's or the layout's row selector appearance's), marked where the row is active, with the fixed row button where the band shows it.</summary>
		private void DrawRowSelector(Graphics graphics, UltraGridRow row, int x, int y, int height)
		{
			int width = this.RowSelectorWidth(row.Band);
			if (width == 0)
				return;
			Rectangle box = new Rectangle(x, y, width, height);
			// A row in error has its selector in the data error row selector appearance's colour, with the error mark.
			bool inError = this.RowDataError(row) != null;
			Color errorBack = inError ? this.DataErrorAppearanceColor(row.Band, o => o.DataErrorRowSelectorAppearance, true) : Color.Empty;
			Color fixedBack = this.IsFixed(row) ? this.displayLayout.Override.FixedRowSelectorAppearance.BackColor : Color.Empty;
			Color back = !errorBack.IsEmpty ? errorBack : !row.RowSelectorAppearance.BackColor.IsEmpty ? row.RowSelectorAppearance.BackColor : !this.HotRowSelectorColor(row).IsEmpty ? this.HotRowSelectorColor(row) : !fixedBack.IsEmpty ? fixedBack : this.OverrideBackColor(row.Band, o => o.RowSelectorAppearance, SystemColors.Control);
			// A RowSelectorStyle (the band's, else the layout's) gives the selectors its look.
			this.DrawHeaderFace(graphics, box, back.IsEmpty ? SystemColors.Control : back, !back.IsEmpty, this.RowSelectorStyleOf(row.Band), false);
			if (inError)
				DrawDataErrorMark(graphics, box);
			// RowIndex numbers the data rows from 1, right of the active row's mark.
			if (this.RowSelectorNumberStyleOf(row.Band) == RowSelectorNumberStyle.RowIndex && row.ListObject != null && !row.IsGroupByRow && row.Index >= 0)
				System.Windows.Forms.TextRenderer.DrawText(graphics, (row.Index + 1).ToString(), this.Font, Rectangle.Inflate(box, -2, 0), SystemColors.ControlText, System.Windows.Forms.TextFormatFlags.Right | System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.SingleLine);
			if (row == this.ActiveRow)
			{
				int middle = box.Y + box.Height / 2;
				graphics.FillPolygon(SystemBrushes.ControlText, new[] { new Point(box.X + 5, middle - 4), new Point(box.X + 5, middle + 4), new Point(box.X + 9, middle) });
			}
			this.DrawRowSelectorImage(graphics, row, y);
			this.DrawFixedRowButton(graphics, row, y);
		}

		/// <summary>
		/// A header's or row selector's face in the back colour and the HeaderStyle's plain look: Standard raised, WindowsXPCommand flat with
		/// its right and bottom edges, Windows7 a pale blue gradient (where no back colour is set) edged blue-grey; the others edged flat (raised where asked).
		/// </summary>
		private void DrawHeaderFace(Graphics graphics, Rectangle bounds, Color back, bool backSet, HeaderStyle style, bool raised)
		{
			if (style == HeaderStyle.Windows7 && !backSet && bounds.Height > 0)
				using (Brush brush = new System.Drawing.Drawing2D.LinearGradientBrush(bounds, Color.White, Color.FromArgb(220, 230, 244), System.Drawing.Drawing2D.LinearGradientMode.Vertical))
					graphics.FillRectangle(brush, bounds);
			else
				using (Brush brush = new SolidBrush(back))
					graphics.FillRectangle(brush, bounds);
			if (style == HeaderStyle.Standard || (raised && style != HeaderStyle.WindowsXPCommand && style != HeaderStyle.Windows7))
				System.Windows.Forms.ControlPaint.DrawBorder3D(graphics, bounds, System.Windows.Forms.Border3DStyle.Raised);
			else if (style == HeaderStyle.WindowsXPCommand)
			{
				graphics.DrawLine(SystemPens.ControlDark, bounds.Right - 1, bounds.Top + 2, bounds.Right - 1, bounds.Bottom - 3);
				graphics.DrawLine(SystemPens.ControlDark, bounds.Left, bounds.Bottom - 1, bounds.Right - 1, bounds.Bottom - 1);
			}
			else
				using (Pen pen = new Pen(style == HeaderStyle.Windows7 ? Color.FromArgb(160, 175, 195) : SystemColors.ControlDark))
					graphics.DrawRectangle(pen, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
		}

		/// <summary>The line under a row of a band whose AutoPreviewEnabled is on: the row's preview text (AutoPreviewText).</summary>
		private sealed class AutoPreviewLine
		{
			public AutoPreviewLine(UltraGridRow row)
			{
				this.Row = row;
			}

			public UltraGridRow Row { get; private set; }
		}

		/// <summary>Adds the row's preview line where its band shows previews (a group-by row shows its description on its own line only).</summary>
		private static void AddAutoPreviewLine(UltraGridRow row, List<object> lines)
		{
			if (row.Band.AutoPreviewEnabled && !row.IsGroupByRow)
				lines.Add(new AutoPreviewLine(row));
		}

		/// <summary>The row whose preview line is at the point (null: no preview line there).</summary>
		private UltraGridRow PreviewRowAt(Point point)
		{
			int y;
			AutoPreviewLine preview = this.GetLineAt(point, out y) as AutoPreviewLine;
			return preview != null && point.X >= this.RowIndent(preview.Row.Band) + this.RowSelectorWidth(preview.Row.Band) ? preview.Row : null;
		}

		/// <summary>A row's preview text: its band's AutoPreviewField cell's text, else (no such field) the row's Description.</summary>
		internal static string AutoPreviewText(UltraGridRow row)
		{
			string field = row.Band.AutoPreviewField;
			return !string.IsNullOrEmpty(field) && row.Band.Columns.Exists(field) ? row.Cells[field].Text : row.Description ?? string.Empty;
		}

		/// <summary>Draws a preview line (false for any other line): the preview text under the row's cells, in the row's, else the layout's preview appearance.</summary>
		private bool DrawAutoPreviewLine(Graphics graphics, object line, int y, int height, System.Windows.Forms.TextFormatFlags flags)
		{
			AutoPreviewLine preview = line as AutoPreviewLine;
			if (preview == null)
				return false;
			UltraGridRow row = preview.Row;
			string text = AutoPreviewText(row);
			int left = this.RowIndent(row.Band) + this.RowSelectorWidth(row.Band);
			// A preview wraps onto up to its band's AutoPreviewMaxLines lines, its line's height (UltraGrid.AutoPreviewLines.cs).
			Rectangle bounds = new Rectangle(left, y, Math.Max(0, this.ClientSize.Width - left), height);
			Appearance own = row.PreviewAppearance, layout = this.displayLayout.Override.RowPreviewAppearance;
			Color back = !own.BackColor.IsEmpty ? own.BackColor : layout != null ? layout.BackColor : Color.Empty;
			Color fore = !own.ForeColor.IsEmpty ? own.ForeColor : layout != null && !layout.ForeColor.IsEmpty ? layout.ForeColor : this.ForeColor;
			if (!back.IsEmpty)
				using (Brush brush = new SolidBrush(back))
					graphics.FillRectangle(brush, bounds);
			System.Windows.Forms.TextRenderer.DrawText(graphics, text, this.Font, Rectangle.Inflate(bounds, -3 - BandIndent, 0), fore, AutoPreviewFlags(flags, height / this.lineHeight));
			this.DrawCreatedElements(graphics, this.CreatedElement(typeof(RowAutoPreviewUIElement), row));
			return true;
		}

		/// <summary>Adds the row selectors' elements (into their rows' elements) and the preview lines' elements (with their text's) of the lines shown to the grid's element.</summary>
		internal void AddRowPartElements(UIElement gridElement)
		{
			List<object> lines = this.GetLines();
			for (int i = 0; i < lines.Count; i = this.NextLineInView(lines, i + 1))
			{
				int y = this.LineTop(i);
				if (y + this.LineHeight < 0 || y > this.ClientSize.Height)
					continue;
				AutoPreviewLine preview = lines[i] as AutoPreviewLine;
				UltraGridRow row = preview != null ? preview.Row : lines[i] as UltraGridRow;
				if (row == null || row.IsGroupByRow || IsNextHeaderLine(lines, i))
					continue;
				int selector = this.RowSelectorWidth(row.Band);
				if (preview != null)
				{
					int left = this.RowIndent(row.Band) + selector;
					RowAutoPreviewUIElement element = new RowAutoPreviewUIElement(gridElement) { PrimaryContext = row, Rect = new Rectangle(left, y, Math.Max(0, this.ClientSize.Width - left), this.lineHeights[i]) };
					// A creation filter is given the preview element and its text element, to whose children it may add (e.g. a button).
					if (this.CreationFilter == null || !this.CreationFilter.BeforeCreateChildElements(element))
					{
						TextUIElement text = new TextUIElement(element, AutoPreviewText(row));
						text.Rect = Rectangle.Inflate(element.Rect, -3 - BandIndent, 0);
						element.ChildElements.Add(text);
						if (this.CreationFilter != null)
						{
							this.CreationFilter.BeforeCreateChildElements(text);
							this.CreationFilter.AfterCreateChildElements(text);
						}
					}
					if (this.CreationFilter != null)
						this.CreationFilter.AfterCreateChildElements(element);
					gridElement.ChildElements.Add(element);
					continue;
				}
				if (selector == 0)
					continue;
				foreach (UIElement child in gridElement.ChildElements)
					if (child is RowUIElement && ((RowUIElement)child).Row == row)
					{
						child.ChildElements.Add(new RowSelectorUIElement(child) { PrimaryContext = row, Rect = new Rectangle(this.RowIndent(row.Band), y, selector, child.Rect.Height) });
						break;
					}
			}
		}

		/// <summary>Lines in the layout's row connector style from each shown parent row down to its shown child rows.</summary>
		private void DrawRowConnectors(Graphics graphics, List<object> lines)
		{
			RowConnectorStyle style = this.displayLayout.RowConnectorStyleResolved;
			if (style == RowConnectorStyle.None)
				return;
			using (Pen pen = new Pen(SystemColors.ControlDark))
			{
				pen.DashStyle = style == RowConnectorStyle.Dotted ? System.Drawing.Drawing2D.DashStyle.Dot : style == RowConnectorStyle.Dashed ? System.Drawing.Drawing2D.DashStyle.Dash : System.Drawing.Drawing2D.DashStyle.Solid;
				for (int i = 0; i < lines.Count; i++)
				{
					UltraGridRow row = lines[i] as UltraGridRow;
					if (row == null || row.IsGroupByRow || row.ParentRow == null || IsNextHeaderLine(lines, i))
						continue;
					int parent = lines.IndexOf(row.ParentRow);
					if (parent < 0)
						continue;
					int x = this.RowIndent(row.ParentRow.Band) - BandIndent + 7;
					int top = this.LineTop(parent) + this.LineHeight / 2 + 5;
					int y = this.LineTop(i) + this.LineHeight / 2;
					graphics.DrawLine(pen, x, top, x, y);
					graphics.DrawLine(pen, x, y, this.RowIndent(row.Band) - BandIndent + 2, y);
				}
			}
		}

		protected override void OnMouseLeave(EventArgs e)
		{
			base.OnMouseLeave(e);
			this.TrackElementsUnderMouse(null);
		}
	}
}
