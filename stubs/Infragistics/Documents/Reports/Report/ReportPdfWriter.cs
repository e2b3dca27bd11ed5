// Stand-in for the vendor control library (not its code): lays a report out on PDF pages and writes them (PDFsharp does the PDF).
using System;
using System.Collections.Generic;
using System.IO;
using Infragistics.Documents.Reports.Graphics;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace Infragistics.Documents.Reports.Report
{
	/// <summary>
	/// Lays a report out on PDF pages with PDFsharp: the content of each band flows down the pages as horizontal strips
	/// (tree nodes indented, table rows, whole grids), a grid or kept-solid table stays on one page, and a repeating band
	/// header starts each page. Grid columns and rows take their fixed sizes, the others share what is left; text is
	/// written with its style and alignment, clipped to its cell.
	/// </summary>
	internal static class ReportPdfWriter
	{
		private sealed class Strip
		{
			public float Height;
			public Action<XGraphics, float> Draw;
		}

		private const float DefaultFontSize = 8.25f;

		public static void Write(Report report, Stream stream)
		{
			if (GlobalFontSettings.FontResolver == null)
				GlobalFontSettings.FontResolver = new PdfSharp.Snippets.Font.FailsafeFontResolver();
			PdfDocument document = new PdfDocument();
			XGraphics measure = XGraphics.CreateMeasureContext(new XSize(10000, 10000), XGraphicsUnit.Point, XPageDirection.Downwards);
			foreach (Section.SectionElement section in report.Sections)
				WriteSection(document, section, measure);
			if (document.PageCount == 0)
				document.AddPage();
			document.Save(stream, false);
		}

		private static void WriteSection(PdfDocument document, Section.SectionElement section, XGraphics measure)
		{
			float pageWidth = section.PageSize.Width, pageHeight = section.PageSize.Height;
			Margins margins = section.PageMargins;
			float left = margins.Left, top = margins.Top, bottom = pageHeight - margins.Bottom;
			float width = Math.Max(1, pageWidth - margins.Left - margins.Right);
			List<Strip> header = new List<Strip>(), body = new List<Strip>();
			foreach (ReportElement item in section.Items)
			{
				Band.BandElement band = item as Band.BandElement;
				if (band != null)
				{
					float bandWidth = Math.Min(width, Fixed(band.Width, width));
					AddStrips(band.HeaderElement.Items, left, bandWidth, band.HeaderElement.Repeat ? header : body, measure);
					AddStrips(band.Items, left, bandWidth, body, measure);
				}
				else
					AddStrips(new ReportElement[] { item }, left, width, body, measure);
			}
			float headerHeight = 0;
			foreach (Strip strip in header)
				headerHeight += strip.Height;
			XGraphics g = null;
			float y = 0;
			foreach (Strip strip in body)
			{
				if (g == null || (y + strip.Height > bottom && y > top + headerHeight))
				{
					if (g != null)
						g.Dispose();
					PdfPage page = document.AddPage();
					page.Width = XUnit.FromPoint(pageWidth);
					page.Height = XUnit.FromPoint(pageHeight);
					g = XGraphics.FromPdfPage(page);
					y = top;
					foreach (Strip headerStrip in header)
					{
						headerStrip.Draw(g, y);
						y += headerStrip.Height;
					}
				}
				strip.Draw(g, y);
				y += strip.Height;
			}
			if (g != null)
				g.Dispose();
		}

		private static float Fixed(Width width, float available)
		{
			FixedWidth fixedWidth = width as FixedWidth;
			return fixedWidth != null ? fixedWidth.Value : available;
		}

		private static float? Fixed(Height height)
		{
			FixedHeight fixedHeight = height as FixedHeight;
			return fixedHeight != null ? fixedHeight.Value : (float?)null;
		}

		private static void AddSpace(List<Strip> strips, float height)
		{
			if (height > 0)
				strips.Add(new Strip { Height = height, Draw = (g, y) => { } });
		}

		/// <summary>Trees and tables are split into strips (nodes, rows); anything else is one strip.</summary>
		private static void AddStrips(IEnumerable<ReportElement> items, float x, float width, List<Strip> strips, XGraphics measure)
		{
			foreach (ReportElement item in items)
			{
				Tree.TreeElement tree = item as Tree.TreeElement;
				Table.TableElement table = item as Table.TableElement;
				if (tree != null)
					AddNodeStrips(tree.RootElement, x, width, strips, measure);
				else if (table != null)
					AddTableStrips(table, x, width, strips, measure);
				else
				{
					ReportElement element = item;
					float height = Measure(element, width, measure);
					strips.Add(new Strip { Height = height, Draw = (g, y) => DrawElement(g, element, new XRect(x, y, width, height), null) });
				}
			}
		}

		private static void AddNodeStrips(Tree.NodeElement node, float x, float width, List<Strip> strips, XGraphics measure)
		{
			if (node.Paddings != null)
				AddSpace(strips, node.Paddings.Top);
			AddStrips(node.Items, x, width, strips, measure);
			for (int i = 0; i < node.Nodes.Count; i++)
			{
				if (i > 0)
					AddSpace(strips, node.Interval);
				AddNodeStrips(node.Nodes[i], x + node.Indent, Math.Max(1, width - node.Indent), strips, measure);
			}
			if (node.Paddings != null)
				AddSpace(strips, node.Paddings.Bottom);
		}

		/// <summary>A row of one cell holding only tables, grids or trees is split further; other rows are one strip each. A kept-solid table is one strip.</summary>
		private static void AddTableStrips(Table.TableElement table, float x, float width, List<Strip> strips, XGraphics measure)
		{
			float tableWidth = Math.Min(width, Fixed(table.Width, width));
			List<Strip> own = table.KeepSolid ? new List<Strip>() : strips;
			List<ReportElement> rows = new List<ReportElement>();
			if (table.HeaderElement.Items.Count > 0)
				rows.Add(table.HeaderElement);
			rows.AddRange(table.Items);
			foreach (ReportElement row in rows)
			{
				ReportElement onlyCell = row.Items.Count == 1 ? row.Items[0] : null;
				if (onlyCell != null && onlyCell.Background == null && onlyCell.Borders == null && Fixed(row.Height) == null
					&& onlyCell.Items.Count > 0 && onlyCell.Items.TrueForAll(i => i is Table.TableElement || i is Grid.GridElement || i is Tree.TreeElement))
				{
					AddStrips(onlyCell.Items, x, tableWidth, own, measure);
					continue;
				}
				ReportElement tableRow = row;
				float height = MeasureTableRow(tableRow, tableWidth, measure);
				own.Add(new Strip { Height = height, Draw = (g, y) => DrawTableRow(g, tableRow, new XRect(x, y, tableWidth, height), measure) });
			}
			if (table.KeepSolid)
			{
				float height = 0;
				foreach (Strip strip in own)
					height += strip.Height;
				strips.Add(new Strip
				{
					Height = height,
					Draw = (g, y) =>
					{
						DrawBox(g, table, new XRect(x, y, tableWidth, height));
						foreach (Strip strip in own)
						{
							strip.Draw(g, y);
							y += strip.Height;
						}
					}
				});
			}
		}

		private static float[] CellWidths(ReportElement row, float width)
		{
			float[] widths = new float[row.Items.Count];
			float used = 0;
			int free = 0;
			for (int i = 0; i < widths.Length; i++)
			{
				FixedWidth fixedWidth = row.Items[i].Width as FixedWidth;
				if (fixedWidth != null)
					used += widths[i] = fixedWidth.Value;
				else
					free++;
			}
			for (int i = 0; i < widths.Length; i++)
				if (!(row.Items[i].Width is FixedWidth))
					widths[i] = Math.Max(0, width - used) / free;
			return widths;
		}

		private static float MeasureTableRow(ReportElement row, float width, XGraphics measure)
		{
			float? fixedHeight = Fixed(row.Height);
			if (fixedHeight != null)
				return fixedHeight.Value;
			float[] widths = CellWidths(row, width);
			float height = 0;
			for (int i = 0; i < widths.Length; i++)
				height = Math.Max(height, Fixed(row.Items[i].Height) ?? MeasureContent(row.Items[i].Items, widths[i], measure));
			return height;
		}

		private static void DrawTableRow(XGraphics g, ReportElement row, XRect rect, XGraphics measure)
		{
			float[] widths = CellWidths(row, (float)rect.Width);
			double x = rect.X;
			for (int i = 0; i < widths.Length; i++)
			{
				ReportElement cell = row.Items[i];
				XRect cellRect = new XRect(x, rect.Y, widths[i], rect.Height);
				DrawBox(g, cell, cellRect);
				DrawContent(g, cell.Items, cellRect, CellAlignment(cell), measure);
				x += widths[i];
			}
		}

		private static ContentAlignment CellAlignment(ReportElement cell)
		{
			Table.TableCellElement tableCell = cell as Table.TableCellElement;
			Grid.GridCellElement gridCell = cell as Grid.GridCellElement;
			return tableCell != null ? tableCell.Alignment : gridCell != null ? gridCell.Alignment : null;
		}

		private static float MeasureContent(List<ReportElement> items, float width, XGraphics measure)
		{
			float height = 0;
			foreach (ReportElement item in items)
				height += Measure(item, width, measure);
			return height;
		}

		private static float Measure(ReportElement item, float width, XGraphics measure)
		{
			float? fixedHeight = Fixed(item.Height);
			if (fixedHeight != null && !(item is Grid.GridElement))
				return fixedHeight.Value;
			Text.TextElement text = item as Text.TextElement;
			if (text != null)
			{
				XFont font = GetFont(text.Style, text.Content);
				return (float)(font.GetHeight() * text.Content.Split('\n').Length) + 2;
			}
			Grid.GridElement grid = item as Grid.GridElement;
			if (grid != null)
			{
				float[] columns, rows;
				List<KeyValuePair<Grid.GridCellElement, XRect>> cells = LayoutGrid(grid, width, measure, out columns, out rows);
				float total = 0;
				foreach (float row in rows)
					total += row;
				return fixedHeight ?? total;
			}
			Table.TableElement table = item as Table.TableElement;
			if (table != null)
			{
				float tableWidth = Math.Min(width, Fixed(table.Width, width));
				float height = 0;
				foreach (ReportElement row in table.HeaderElement.Items)
					height += MeasureContent(row.Items, tableWidth, measure);
				foreach (ReportElement row in table.Items)
					height += MeasureTableRow(row, tableWidth, measure);
				return height;
			}
			ImageElement image = item as ImageElement;
			if (image != null && image.Image.Native != null)
				return image.Image.Native.Height * 72f / 96f;
			if (item is CanvasElement)
				return 10;
			if (item is SiteElement)
			{
				float height = 0;
				foreach (Text.TextElement siteText in item.Items)
					height = Math.Max(height, siteText.Y + Measure(siteText, width, measure));
				return height;
			}
			return 0;
		}

		/// <summary>Places the cells of a grid: fixed column widths, the other columns share the rest; fixed row heights, the others as high as their cells.</summary>
		private static List<KeyValuePair<Grid.GridCellElement, XRect>> LayoutGrid(Grid.GridElement grid, float width, XGraphics measure, out float[] columns, out float[] rows)
		{
			float gridWidth = Math.Min(width, Fixed(grid.Width, width));
			int columnCount = Math.Max(1, grid.Columns.Count);
			columns = new float[columnCount];
			float used = 0;
			int free = 0;
			for (int i = 0; i < columnCount; i++)
			{
				FixedWidth fixedWidth = i < grid.Columns.Count ? grid.Columns[i].Width as FixedWidth : null;
				if (fixedWidth != null)
					used += columns[i] = fixedWidth.Value;
				else
					free++;
			}
			for (int i = 0; i < columnCount; i++)
				if (!(i < grid.Columns.Count && grid.Columns[i].Width is FixedWidth))
					columns[i] = Math.Max(0, gridWidth - used) / free;
			int rowCount = grid.Items.Count;
			rows = new float[rowCount];
			bool[,] taken = new bool[rowCount, columnCount];
			List<KeyValuePair<Grid.GridCellElement, int[]>> placed = new List<KeyValuePair<Grid.GridCellElement, int[]>>();
			for (int r = 0; r < rowCount; r++)
			{
				int c = 0;
				foreach (Grid.GridCellElement cell in grid.Items[r].Items)
				{
					while (c < columnCount && taken[r, c])
						c++;
					if (c >= columnCount)
						break;
					int colSpan = Math.Max(1, Math.Min(cell.ColSpan, columnCount - c));
					int rowSpan = Math.Max(1, Math.Min(cell.RowSpan, rowCount - r));
					for (int rr = r; rr < r + rowSpan; rr++)
						for (int cc = c; cc < c + colSpan; cc++)
							taken[rr, cc] = true;
					placed.Add(new KeyValuePair<Grid.GridCellElement, int[]>(cell, new int[] { r, c, rowSpan, colSpan }));
					c += colSpan;
				}
			}
			for (int r = 0; r < rowCount; r++)
			{
				float? fixedHeight = Fixed(grid.Items[r].Height);
				if (fixedHeight != null)
				{
					rows[r] = fixedHeight.Value;
					continue;
				}
				foreach (KeyValuePair<Grid.GridCellElement, int[]> cell in placed)
				{
					if (cell.Value[0] != r || cell.Value[2] != 1)
						continue;
					float cellWidth = 0;
					for (int cc = cell.Value[1]; cc < cell.Value[1] + cell.Value[3]; cc++)
						cellWidth += columns[cc];
					rows[r] = Math.Max(rows[r], Fixed(cell.Key.Height) ?? MeasureContent(cell.Key.Items, cellWidth, measure));
				}
			}
			List<KeyValuePair<Grid.GridCellElement, XRect>> result = new List<KeyValuePair<Grid.GridCellElement, XRect>>();
			foreach (KeyValuePair<Grid.GridCellElement, int[]> cell in placed)
			{
				float x = 0, y = 0, w = 0, h = 0;
				for (int i = 0; i < cell.Value[1]; i++) x += columns[i];
				for (int i = 0; i < cell.Value[0]; i++) y += rows[i];
				for (int i = cell.Value[1]; i < cell.Value[1] + cell.Value[3]; i++) w += columns[i];
				for (int i = cell.Value[0]; i < cell.Value[0] + cell.Value[2]; i++) h += rows[i];
				result.Add(new KeyValuePair<Grid.GridCellElement, XRect>(cell.Key, new XRect(x, y, w, h)));
			}
			return result;
		}

		private static void DrawContent(XGraphics g, List<ReportElement> items, XRect rect, ContentAlignment alignment, XGraphics measure)
		{
			if (items.Count == 1)
			{
				DrawElement(g, items[0], rect, alignment, measure);
				return;
			}
			double y = rect.Y;
			foreach (ReportElement item in items)
			{
				float height = Math.Min(Measure(item, (float)rect.Width, measure), (float)Math.Max(0, rect.Bottom - y));
				DrawElement(g, item, new XRect(rect.X, y, rect.Width, height), alignment, measure);
				y += height;
			}
		}

		private static void DrawElement(XGraphics g, ReportElement item, XRect rect, ContentAlignment alignment)
		{
			DrawElement(g, item, rect, alignment, g);
		}

		private static void DrawElement(XGraphics g, ReportElement item, XRect rect, ContentAlignment alignment, XGraphics measure)
		{
			Text.TextElement text = item as Text.TextElement;
			Grid.GridElement grid = item as Grid.GridElement;
			Table.TableElement table = item as Table.TableElement;
			ImageElement image = item as ImageElement;
			CanvasElement canvas = item as CanvasElement;
			if (text != null)
				DrawText(g, text, rect, alignment);
			else if (grid != null)
			{
				float[] columns, rows;
				DrawBox(g, grid, rect);
				foreach (KeyValuePair<Grid.GridCellElement, XRect> cell in LayoutGrid(grid, (float)rect.Width, measure, out columns, out rows))
				{
					XRect cellRect = new XRect(rect.X + cell.Value.X, rect.Y + cell.Value.Y, cell.Value.Width, cell.Value.Height);
					DrawBox(g, cell.Key, cellRect);
					DrawContent(g, cell.Key.Items, cellRect, cell.Key.Alignment, measure);
				}
			}
			else if (table != null)
			{
				float tableWidth = Math.Min((float)rect.Width, Fixed(table.Width, (float)rect.Width));
				DrawBox(g, table, new XRect(rect.X, rect.Y, tableWidth, rect.Height));
				double y = rect.Y;
				foreach (ReportElement cell in table.HeaderElement.Items)
				{
					float height = MeasureContent(cell.Items, tableWidth, measure);
					DrawContent(g, cell.Items, new XRect(rect.X, y, tableWidth, height), null, measure);
					y += height;
				}
				foreach (ReportElement row in table.Items)
				{
					float height = MeasureTableRow(row, tableWidth, measure);
					DrawTableRow(g, row, new XRect(rect.X, y, tableWidth, height), measure);
					y += height;
				}
			}
			else if (image != null && image.Image.Native != null)
				DrawImage(g, image.Image.Native, rect, alignment, image.Image.Native.Width * 72.0 / 96, image.Image.Native.Height * 72.0 / 96);
			else if (canvas != null && canvas.Bitmap != null)
				DrawImage(g, canvas.Bitmap, rect, null, Fixed(canvas.Width, 10), Fixed(canvas.Height) ?? 10);
			else if (item is SiteElement)
			{
				foreach (Text.TextElement siteText in item.Items)
				{
					XGraphicsState state = g.Save();
					XPoint at = new XPoint(rect.X + siteText.X, rect.Y + siteText.Y);
					g.RotateAtTransform(-siteText.Rotation, at);
					DrawText(g, siteText, new XRect(at.X, at.Y, Fixed(siteText.Width, (float)rect.Width), Fixed(siteText.Height) ?? (float)rect.Height), null);
					g.Restore(state);
				}
			}
		}

		private static void DrawImage(XGraphics g, System.Drawing.Image image, XRect rect, ContentAlignment alignment, double width, double height)
		{
			double scale = Math.Min(1, Math.Min(width > 0 ? rect.Width / width : 1, height > 0 ? rect.Height / height : 1));
			width *= scale;
			height *= scale;
			Alignment horizontal = alignment != null ? alignment.Horizontal : Alignment.Left;
			Alignment vertical = alignment != null ? alignment.Vertical : Alignment.Top;
			double x = horizontal == Alignment.Center ? rect.X + (rect.Width - width) / 2 : horizontal == Alignment.Right ? rect.Right - width : rect.X;
			double y = vertical == Alignment.Middle ? rect.Y + (rect.Height - height) / 2 : vertical == Alignment.Bottom ? rect.Bottom - height : rect.Y;
			using (MemoryStream png = new MemoryStream())
			{
				image.Save(png, System.Drawing.Imaging.ImageFormat.Png);
				png.Position = 0;
				using (XImage ximage = XImage.FromStream(png))
					g.DrawImage(ximage, x, y, width, height);
			}
		}

		private static XColor ToXColor(Infragistics.Documents.Reports.Graphics.Color color)
		{
			System.Drawing.Color c = color.Native;
			return XColor.FromArgb(c.A, c.R, c.G, c.B);
		}

		private static XBrush ToXBrush(Infragistics.Documents.Reports.Graphics.Brush brush, XRect rect)
		{
			SolidColorBrush solid = brush as SolidColorBrush;
			LinearGradientBrush linear = brush as LinearGradientBrush;
			RadialGradientBrush radial = brush as RadialGradientBrush;
			HatchBrush hatch = brush as HatchBrush;
			if (solid != null)
				return new XSolidBrush(ToXColor(solid.Color));
			if (linear != null && rect.Width > 0 && rect.Height > 0)
			{
				int angle = ((int)linear.Angle % 360 + 360) % 360;
				XLinearGradientMode mode = angle == 90 || angle == 270 ? XLinearGradientMode.Vertical
					: angle == 135 ? XLinearGradientMode.ForwardDiagonal : angle == 315 ? XLinearGradientMode.BackwardDiagonal : XLinearGradientMode.Horizontal;
				return new XLinearGradientBrush(rect, ToXColor(linear.Color1), ToXColor(linear.Color2), mode);
			}
			if (linear != null)
				return new XSolidBrush(ToXColor(linear.Color1));
			if (radial != null)
				return new XSolidBrush(ToXColor(radial.Color1));
			if (hatch != null)
				return new XSolidBrush(ToXColor(hatch.BackColor));
			return null;
		}

		/// <summary>Paints the element's background and draws its borders.</summary>
		private static void DrawBox(XGraphics g, ReportElement element, XRect rect)
		{
			if (rect.Width <= 0 || rect.Height <= 0)
				return;
			if (element.Background != null)
			{
				XBrush brush = element.Background.Brush == null ? null : ToXBrush(element.Background.Brush, rect);
				if (brush != null)
					g.DrawRectangle(brush, rect);
				if (element.Background.Drawing != null && element.Background.Drawing.Image != null)
					DrawImage(g, element.Background.Drawing.Image, rect, null, rect.Width, rect.Height);
			}
			if (element.Borders != null && element.Borders.All != null && element.Borders.All.Pen != null)
			{
				Infragistics.Documents.Reports.Graphics.Pen pen = element.Borders.All.Pen;
				XPen xpen = new XPen(ToXColor(pen.Color), 0.5);
				xpen.DashStyle = pen.DashStyle == DashStyle.Dash ? XDashStyle.Dash : pen.DashStyle == DashStyle.Dot ? XDashStyle.Dot : XDashStyle.Solid;
				g.DrawRectangle(xpen, rect);
			}
		}

		/// <summary>Latin-1 text is written with WinAnsi encoding (so it stays readable in the file), other text as Unicode.</summary>
		private static XFont GetFont(Text.Style style, string content)
		{
			System.Drawing.Font font = style != null && style.Font != null ? style.Font.ToNative() : null;
			XFontStyleEx fontStyle = XFontStyleEx.Regular;
			if (font != null && font.Bold) fontStyle |= XFontStyleEx.Bold;
			if (font != null && font.Italic) fontStyle |= XFontStyleEx.Italic;
			if (font != null && font.Underline) fontStyle |= XFontStyleEx.Underline;
			bool ansi = true;
			foreach (char c in content)
				if (c > 255)
					ansi = false;
			return new XFont(font != null ? font.Name : "Arial", font != null ? font.SizeInPoints : DefaultFontSize, fontStyle,
				new XPdfFontOptions(ansi ? PdfFontEncoding.WinAnsi : PdfFontEncoding.Unicode));
		}

		private static void DrawText(XGraphics g, Text.TextElement text, XRect rect, ContentAlignment cellAlignment)
		{
			string content = text.Content;
			if (content.Trim().Length == 0 || rect.Width <= 0 || rect.Height <= 0)
				return;
			XFont font = GetFont(text.Style, content);
			XBrush brush = text.Style != null && text.Style.Brush != null ? ToXBrush(text.Style.Brush, rect) : XBrushes.Black;
			Alignment horizontal = text.Alignment != null ? text.Alignment.Horizontal : cellAlignment != null ? cellAlignment.Horizontal : Alignment.Left;
			Alignment vertical = text.Alignment != null ? text.Alignment.Vertical : cellAlignment != null ? cellAlignment.Vertical : Alignment.Top;
			string[] lines = content.Replace("\r", string.Empty).Split('\n');
			double lineHeight = font.GetHeight();
			double blockHeight = lineHeight * lines.Length;
			XRect inner = new XRect(rect.X + 1, rect.Y, Math.Max(0, rect.Width - 2), rect.Height);
			double y = vertical == Alignment.Middle ? inner.Y + (inner.Height - blockHeight) / 2 : vertical == Alignment.Bottom ? inner.Bottom - blockHeight : inner.Y + 1;
			XStringFormat format = new XStringFormat();
			format.Alignment = horizontal == Alignment.Center ? XStringAlignment.Center : horizontal == Alignment.Right ? XStringAlignment.Far : XStringAlignment.Near;
			format.LineAlignment = XLineAlignment.Near;
			XGraphicsState state = g.Save();
			g.IntersectClip(rect);
			foreach (string line in lines)
			{
				g.DrawString(line, font, brush ?? XBrushes.Black, new XRect(inner.X, y, inner.Width, lineHeight), format);
				y += lineHeight;
			}
			g.Restore(state);
		}
	}
}
