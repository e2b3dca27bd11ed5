// Stand-in for the vendor control library (not its code): helpers of the Word writer (units, borders, alignments, images).
using System;
using System.ComponentModel;
using System.Drawing;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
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

		public static void ValidateEnum(Type enumType, object value)
		{
			ValidateEnum("value", enumType, value);
		}

		public static float PixelsToPoints(float pixels, bool horizontal)
		{
			return pixels * 72f / PixelsPerInch;
		}

		public static SizeF PixelsToPoints(SizeF pixels)
		{
			return new SizeF(PixelsToPoints(pixels.Width, true), PixelsToPoints(pixels.Height, false));
		}

		/// <summary>None stays None; every other grid border is a single line.</summary>
		public static TableBorderStyle GetTableBorderStyle(UIElementBorderStyle borderStyle)
		{
			return borderStyle == UIElementBorderStyle.None ? TableBorderStyle.None : TableBorderStyle.Single;
		}

		/// <summary>Default is top.</summary>
		public static TableCellVerticalAlignment GetTableCellVerticalAlignment(VAlign vAlign)
		{
			return vAlign == VAlign.Middle ? TableCellVerticalAlignment.Center : vAlign == VAlign.Bottom ? TableCellVerticalAlignment.Bottom : TableCellVerticalAlignment.Top;
		}

		/// <summary>Default is left.</summary>
		public static ParagraphAlignment GetParagraphAlignment(HAlign hAlign)
		{
			return hAlign == HAlign.Center ? ParagraphAlignment.Center : hAlign == HAlign.Right ? ParagraphAlignment.Right : ParagraphAlignment.Left;
		}

		public static ParagraphProperties GetParagraphProperties(WordDocumentWriter writer, ref AppearanceData appData, ParagraphAlignment alignment)
		{
			ParagraphProperties properties = writer.CreateParagraphProperties();
			properties.Alignment = alignment;
			return properties;
		}

		/// <summary>The number of ancestor rows.</summary>
		public static int GetRowDepth(UltraGridRow row)
		{
			int depth = 0;
			for (UltraGridRow parent = row.ParentRow; parent != null; parent = parent.ParentRow)
				depth++;
			return depth;
		}

		/// <summary>The band's cell padding in points on each side; none when the band and the layout leave it unset.</summary>
		public static Padding? GetCellMargins(UltraGridBand band)
		{
			int padding = band.Override.CellPadding > 0 ? band.Override.CellPadding : band.Layout != null ? band.Layout.Override.CellPadding : 0;
			if (padding <= 0)
				return null;
			float points = PixelsToPoints(padding, true);
			return new Padding(points, points, points, points);
		}

		/// <summary>The image fitted into the size, as the document exporter fits it.</summary>
		public static Image GetScaledImage(Image image, Size size, bool maintainAspectRatio, bool onlyIfNecessary)
		{
			return DocumentExport.Utilities.GetScaledImage(image, size, maintainAspectRatio, onlyIfNecessary);
		}

		/// <summary>The header's size, as the document exporter measures it.</summary>
		public static Size GetHeaderSize(HeaderBase header)
		{
			return DocumentExport.Utilities.GetHeaderSize(header);
		}
	}
}
