// Stand-in for the vendor control library (not its code): helpers of the document exporter (units, alignments, images, check boxes).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Text;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal static class Utilities
	{
		/// <summary>Screen pixels are taken at 96 per inch, so 96 pixels make 72 points.</summary>
		private const float PixelsPerInch = 96f;

		public static void ValidateEnum(string propertyName, Type enumType, object value)
		{
			if (!Enum.IsDefined(enumType, value))
				throw new InvalidEnumArgumentException(propertyName, Convert.ToInt32(value), enumType);
		}

		public static float PixelsToPoints(float pixels, bool horizontal)
		{
			return pixels * 72f / PixelsPerInch;
		}

		public static SizeF PixelsToPoints(SizeF pixels)
		{
			return new SizeF(PixelsToPoints(pixels.Width, true), PixelsToPoints(pixels.Height, false));
		}

		public static float PointsToPixels(float points, bool horizontal)
		{
			return points * PixelsPerInch / 72f;
		}

		/// <summary>The colour with full alpha; an empty colour stays empty.</summary>
		public static Color GetOpaqueColor(Color color)
		{
			return color.IsEmpty ? color : Color.FromArgb(255, color);
		}

		public static FileFormat GetFileFormat(GridExportFileFormat fileFormat)
		{
			return FileFormat.PDF;
		}

		public static Infragistics.Documents.Reports.Graphics.ImageCompressor GetImageCompressor(ImageCompressorType compressorType)
		{
			return Infragistics.Documents.Reports.Graphics.ImageCompressor.Flate;
		}

		/// <summary>Default is left.</summary>
		public static Alignment GetAlignment(HAlign hAlign)
		{
			return hAlign == HAlign.Center ? Alignment.Center : hAlign == HAlign.Right ? Alignment.Right : Alignment.Left;
		}

		/// <summary>Default is middle.</summary>
		public static Alignment GetAlignment(VAlign vAlign)
		{
			return vAlign == VAlign.Top ? Alignment.Top : vAlign == VAlign.Bottom ? Alignment.Bottom : Alignment.Middle;
		}

		public static void GetAlignment(System.Drawing.ContentAlignment alignment, out Alignment hAlign, out Alignment vAlign)
		{
			string name = alignment.ToString();
			hAlign = name.EndsWith("Center") ? Alignment.Center : name.EndsWith("Right") ? Alignment.Right : Alignment.Left;
			vAlign = name.StartsWith("Top") ? Alignment.Top : name.StartsWith("Bottom") ? Alignment.Bottom : Alignment.Middle;
		}

		public static StringAlignment AlignmentToStringAlignment(Alignment alignment)
		{
			switch (alignment)
			{
				case Alignment.Center:
				case Alignment.Middle:
					return StringAlignment.Center;
				case Alignment.Right:
				case Alignment.Bottom:
					return StringAlignment.Far;
				default:
					return StringAlignment.Near;
			}
		}

		/// <summary>The editor of the cell (none for summary rows or without a row or column).</summary>
		public static EmbeddableEditorBase GetCellEditor(UltraGridRow row, UltraGridColumn column)
		{
			if (row == null || column == null || row.IsSummaryRow)
				return null;
			return row.GetEditorResolved(column);
		}

		/// <summary>The stand-in grid has no summaries, so group-by descriptions always carry them as text.</summary>
		public static bool ShouldSummariesBeWrapped(UltraGridGroupByRow row, UltraGridSummaryRow summaryRow)
		{
			return true;
		}

		/// <summary>The image fitted into the size (keeping its aspect when asked); with onlyIfNecessary a smaller image keeps its size.</summary>
		public static System.Drawing.Image GetScaledImage(System.Drawing.Image image, Size size, bool maintainAspectRatio, bool onlyIfNecessary)
		{
			if (image == null || size.Width <= 0 || size.Height <= 0)
				return image;
			if (onlyIfNecessary && image.Width <= size.Width && image.Height <= size.Height)
				return image;
			float scaleX = (float)size.Width / image.Width, scaleY = (float)size.Height / image.Height;
			if (maintainAspectRatio)
				scaleX = scaleY = Math.Min(scaleX, scaleY);
			int width = Math.Max(1, (int)(image.Width * scaleX)), height = Math.Max(1, (int)(image.Height * scaleY));
			if (width == image.Width && height == image.Height)
				return image;
			return new Bitmap(image, width, height);
		}

		/// <summary>The column's width for a column header, the band's width for a band header, by the header's height.</summary>
		public static Size GetHeaderSize(HeaderBase header)
		{
			ColumnHeader columnHeader = header as ColumnHeader;
			int width = columnHeader != null && columnHeader.Column != null ? columnHeader.Column.Width
				: header.Band != null ? header.Band.GetExtent(BandOrigin.RowSelector) : 0;
			return new Size(width, header.Height);
		}

		public static SolidBrush GetFontColorBrush(ref AppearanceData appData, bool enabled, Style style)
		{
			Color color = appData.GetForeColor(enabled);
			return new SolidBrush(color.IsEmpty ? Color.Black : color);
		}

		public static bool IsFormattedTextValid(string text)
		{
			return !string.IsNullOrEmpty(text);
		}

		/// <summary>The text of formatted text: line breaks kept, tags dropped, entities decoded.</summary>
		private static string GetPlainText(string formattedText)
		{
			string text = Regex.Replace(formattedText, @"<br\s*/?>", "\n", RegexOptions.IgnoreCase);
			text = Regex.Replace(text, "<[^>]*>", string.Empty);
			return System.Net.WebUtility.HtmlDecode(text);
		}

		/// <summary>The size of the formatted text's plain text in the base font, wrapped to the cell width, in points.</summary>
		public static void MeasureFormattedText(string text, float cellWidth, Font baseFont, ref AppearanceData appearance, ISection section, out Infragistics.Documents.Reports.Graphics.Size size)
		{
			Size measured = TextRenderer.MeasureText(GetPlainText(text), baseFont, new Size((int)cellWidth, int.MaxValue), TextFormatFlags.WordBreak);
			size = new Infragistics.Documents.Reports.Graphics.Size(PixelsToPoints(measured.Width, true), PixelsToPoints(measured.Height, false));
		}

		/// <summary>Writes the formatted text's plain text into the cell.</summary>
		public static void BuildFormattedText(string text, Size cellSize, Font baseFont, ref AppearanceData appearance, ref IGridCell cell)
		{
			cell.AddText().AddContent(GetPlainText(text));
		}

		public static void BuildFormattedText(string text, Size cellSize, Font baseFont, ref AppearanceData appearance, ref ITableCell cell)
		{
			cell.AddText().AddContent(GetPlainText(text));
		}

		/// <summary>A 13 by 13 pixel check box: a box, with a tick when checked and a filled square when indeterminate.</summary>
		public static void DrawCheckbox(ICanvas canvas, CheckState checkState)
		{
			using (Graphics g = canvas.CreateGraphics())
			{
				g.PageUnit = GraphicsUnit.Pixel;
				g.FillRectangle(Brushes.White, 0, 0, 12, 12);
				g.DrawRectangle(Pens.Black, 0, 0, 12, 12);
				if (checkState == CheckState.Checked)
					g.DrawLines(new Pen(Color.Black, 2), new Point[] { new Point(3, 6), new Point(5, 9), new Point(10, 3) });
				else if (checkState == CheckState.Indeterminate)
					g.FillRectangle(Brushes.Gray, 3, 3, 7, 7);
			}
		}

		/// <summary>A 13 by 13 pixel radio button: a circle, with a dot when checked.</summary>
		public static void DrawRadioButton(ICanvas canvas, CheckState checkState)
		{
			using (Graphics g = canvas.CreateGraphics())
			{
				g.PageUnit = GraphicsUnit.Pixel;
				g.FillEllipse(Brushes.White, 0, 0, 12, 12);
				g.DrawEllipse(Pens.Black, 0, 0, 12, 12);
				if (checkState == CheckState.Checked)
					g.FillEllipse(Brushes.Black, 3, 3, 6, 6);
			}
		}
	}
}
