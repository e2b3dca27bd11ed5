// Stand-in for the vendor control library (not its code): writes a Word document (the Open XML SDK writes the file).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using DocumentFormat.OpenXml;
using DocumentFormat.OpenXml.Packaging;
using W = DocumentFormat.OpenXml.Wordprocessing;
using DW = DocumentFormat.OpenXml.Drawing.Wordprocessing;
using A = DocumentFormat.OpenXml.Drawing;
using PIC = DocumentFormat.OpenXml.Drawing.Pictures;

namespace Infragistics.Documents.Word
{
	/// <summary>
	/// Writes a Word document from start to end calls (document, paragraphs, text runs, tables, rows, cells, pictures).
	/// The content is built as Open XML and saved to the file or stream by the Open XML SDK when the writer is closed.
	/// </summary>
	public class WordDocumentWriter : IDisposable
	{
		private readonly string fileName;
		private readonly Stream stream;
		private W.Body body;
		private readonly Stack<OpenXmlCompositeElement> containers = new Stack<OpenXmlCompositeElement>();
		private W.Paragraph paragraph;
		private readonly List<KeyValuePair<string, byte[]>> images = new List<KeyValuePair<string, byte[]>>();
		private bool saved;
		private readonly List<BulletProperties> bulletProperties = new List<BulletProperties>();

		private WordDocumentWriter(string fileName, Stream stream)
		{
			this.fileName = fileName;
			this.stream = stream;
		}

		public static WordDocumentWriter Create(string fileName)
		{
			if (fileName == null)
				throw new ArgumentNullException("fileName");
			return new WordDocumentWriter(fileName, null);
		}

		public static WordDocumentWriter Create(Stream stream)
		{
			if (stream == null)
				throw new ArgumentNullException("stream");
			return new WordDocumentWriter(null, stream);
		}

		/// <summary>The unit sizes are given in (points unless set).</summary>
		public UnitOfMeasurement Unit { get; set; }

		public WriterState WriterState
		{
			get
			{
				WriterState state = WriterState.None;
				if (this.body != null)
					state |= WriterState.Open;
				foreach (OpenXmlCompositeElement container in this.containers)
					if (container is W.Table)
						state |= WriterState.CellWriteActive;
				return state;
			}
		}

		public static float ConvertUnits(float value, UnitOfMeasurement from, UnitOfMeasurement to)
		{
			if (from == to)
				return value;
			return from == UnitOfMeasurement.Inches ? value * 72f : value / 72f;
		}

		private int ToTwips(float value)
		{
			return (int)Math.Round(ConvertUnits(value, this.Unit, UnitOfMeasurement.Points) * 20);
		}

		private OpenXmlCompositeElement Container
		{
			get { return this.containers.Count > 0 ? this.containers.Peek() : this.body; }
		}

		private void VerifyOpen()
		{
			if (this.body == null)
				throw new InvalidOperationException("StartDocument must be called before content is written.");
		}

		public void StartDocument()
		{
			this.body = new W.Body();
			this.containers.Clear();
			this.paragraph = null;
		}

		/// <summary>Ends what is still open (paragraph, cells, rows, tables).</summary>
		public void EndDocument()
		{
			this.VerifyOpen();
			this.paragraph = null;
			while (this.containers.Count > 0)
				this.Pop();
		}

		public Font CreateFont()
		{
			return new Font();
		}

		public TableProperties CreateTableProperties()
		{
			return new TableProperties();
		}

		public TableRowProperties CreateTableRowProperties()
		{
			return new TableRowProperties();
		}

		public TableCellProperties CreateTableCellProperties()
		{
			return new TableCellProperties();
		}

		public ParagraphProperties CreateParagraphProperties()
		{
			return new ParagraphProperties();
		}

		public BulletProperties CreateBulletProperties()
		{
			BulletProperties properties = new BulletProperties();
			this.bulletProperties.Add(properties);
			return properties;
		}

		public InlinePicture CreateInlinePicture(Image image)
		{
			return new InlinePicture(image);
		}

		public AnchoredPicture CreateAnchoredPicture(Image image)
		{
			return new AnchoredPicture(image);
		}

		public void StartParagraph()
		{
			this.StartParagraph(null);
		}

		public void StartParagraph(ParagraphProperties properties)
		{
			this.VerifyOpen();
			this.paragraph = new W.Paragraph();
			W.ParagraphProperties paragraphProperties = new W.ParagraphProperties();
			if (properties != null && properties.BulletLevel != null)
			{
				// A list first used here is written with the others (its number is its place, from 1).
				if (!this.bulletProperties.Contains(properties.BulletLevel.Owner))
					this.bulletProperties.Add(properties.BulletLevel.Owner);
				paragraphProperties.Append(new W.NumberingProperties(
					new W.NumberingLevelReference { Val = properties.BulletLevel.Level },
					new W.NumberingId { Val = this.bulletProperties.IndexOf(properties.BulletLevel.Owner) + 1 }));
			}
			if (properties != null && properties.Alignment != null)
			{
				W.JustificationValues justification = properties.Alignment == ParagraphAlignment.Center ? W.JustificationValues.Center
					: properties.Alignment == ParagraphAlignment.Right ? W.JustificationValues.Right : W.JustificationValues.Left;
				paragraphProperties.Append(new W.Justification { Val = justification });
			}
			if (paragraphProperties.HasChildren)
				this.paragraph.Append(paragraphProperties);
			this.Container.Append(this.paragraph);
		}

		public void EndParagraph()
		{
			this.paragraph = null;
		}

		public void AddEmptyParagraph()
		{
			this.StartParagraph();
			this.EndParagraph();
		}

		private W.Paragraph CurrentParagraph
		{
			get
			{
				if (this.paragraph == null)
					this.StartParagraph();
				return this.paragraph;
			}
		}

		public void AddTextRun(string text)
		{
			this.AddTextRun(text, null);
		}

		public void AddTextRun(string text, Font font)
		{
			W.Run run = new W.Run();
			if (font != null)
			{
				W.RunProperties properties = new W.RunProperties();
				if (!string.IsNullOrEmpty(font.Name))
					properties.Append(new W.RunFonts { Ascii = font.Name, HighAnsi = font.Name, ComplexScript = font.Name });
				if (font.Bold)
					properties.Append(new W.Bold());
				if (font.Italic)
					properties.Append(new W.Italic());
				if (!font.ForeColor.IsEmpty)
					properties.Append(new W.Color { Val = string.Format("{0:X2}{1:X2}{2:X2}", font.ForeColor.R, font.ForeColor.G, font.ForeColor.B) });
				if (font.Size > 0)
					properties.Append(new W.FontSize { Val = ((int)Math.Round(font.Size * 2)).ToString() });
				if (font.Underline != Underline.None)
					properties.Append(new W.Underline { Val = W.UnderlineValues.Single });
				run.Append(properties);
			}
			run.Append(new W.Text(text ?? string.Empty) { Space = SpaceProcessingModeValues.Preserve });
			this.CurrentParagraph.Append(run);
		}

		public void AddNewLine()
		{
			this.CurrentParagraph.Append(new W.Run(new W.Break()));
		}

		public void AddInlinePicture(InlinePicture picture)
		{
			SizeF size = picture.Size.IsEmpty ? SizeF.Empty : new SizeF(ConvertUnits(picture.Size.Width, this.Unit, UnitOfMeasurement.Points), ConvertUnits(picture.Size.Height, this.Unit, UnitOfMeasurement.Points));
			this.AddPicture(picture.Image, size);
		}

		/// <summary>Anchored pictures are written in line with the text.</summary>
		public void AddAnchoredPicture(AnchoredPicture picture)
		{
			// The picture's TextWrapping, HorizontalAlignment, VerticalAlignment and TextPadding
			// are never read here, so it is written as an inline run at its pixel size, 96 to the
			// inch. In the library, an anchored picture is instead positioned at its anchor with
			// those settings applied.
			this.AddPicture(picture.Image, SizeF.Empty);
		}

		/// <summary>Embeds the image as PNG (its size in points: given, else its pixels at 96 per inch).</summary>
		private void AddPicture(Image image, SizeF sizeInPoints)
		{
			if (image == null)
				return;
			string id = "rIdImage" + (this.images.Count + 1);
			using (MemoryStream png = new MemoryStream())
			{
				image.Save(png, ImageFormat.Png);
				this.images.Add(new KeyValuePair<string, byte[]>(id, png.ToArray()));
			}
			if (sizeInPoints.IsEmpty)
				sizeInPoints = new SizeF(image.Width * 72f / 96f, image.Height * 72f / 96f);
			long cx = (long)(sizeInPoints.Width * 12700), cy = (long)(sizeInPoints.Height * 12700);
			uint number = (uint)this.images.Count;
			W.Drawing drawing = new W.Drawing(
				new DW.Inline(
					new DW.Extent { Cx = cx, Cy = cy },
					new DW.DocProperties { Id = number, Name = "Picture " + number },
					new A.Graphic(new A.GraphicData(
						new PIC.Picture(
							new PIC.NonVisualPictureProperties(new PIC.NonVisualDrawingProperties { Id = number, Name = "Picture " + number + ".png" }, new PIC.NonVisualPictureDrawingProperties()),
							new PIC.BlipFill(new A.Blip { Embed = id }, new A.Stretch(new A.FillRectangle())),
							new PIC.ShapeProperties(new A.Transform2D(new A.Offset { X = 0, Y = 0 }, new A.Extents { Cx = cx, Cy = cy }), new A.PresetGeometry(new A.AdjustValueList()) { Preset = A.ShapeTypeValues.Rectangle })))
					{ Uri = "http://schemas.openxmlformats.org/drawingml/2006/picture" }))
				{ DistanceFromTop = 0, DistanceFromBottom = 0, DistanceFromLeft = 0, DistanceFromRight = 0 });
			this.CurrentParagraph.Append(new W.Run(drawing));
		}

		private W.TableBorders CreateTableBorders(TableBorderProperties properties)
		{
			W.TableBorders borders = new W.TableBorders();
			TableBorderSides sides = properties.Sides ?? TableBorderSides.All;
			bool none = properties.Style == TableBorderStyle.None;
			W.BorderValues value = none ? W.BorderValues.Nil : W.BorderValues.Single;
			borders.Append(new W.TopBorder { Val = (sides & TableBorderSides.Top) != 0 ? value : W.BorderValues.Nil, Size = 4 });
			borders.Append(new W.LeftBorder { Val = (sides & TableBorderSides.Left) != 0 ? value : W.BorderValues.Nil, Size = 4 });
			borders.Append(new W.BottomBorder { Val = (sides & TableBorderSides.Bottom) != 0 ? value : W.BorderValues.Nil, Size = 4 });
			borders.Append(new W.RightBorder { Val = (sides & TableBorderSides.Right) != 0 ? value : W.BorderValues.Nil, Size = 4 });
			borders.Append(new W.InsideHorizontalBorder { Val = value, Size = 4 });
			borders.Append(new W.InsideVerticalBorder { Val = value, Size = 4 });
			return borders;
		}

		/// <summary>Starts a table of columns of the widths (in the writer's unit).</summary>
		public void StartTable(IList<float> columnWidths, TableProperties properties)
		{
			this.VerifyOpen();
			W.Table table = new W.Table();
			W.TableProperties tableProperties = new W.TableProperties();
			properties = properties ?? new TableProperties();
			tableProperties.Append(properties.PreferredWidthAsPercentage > 0
				? new W.TableWidth { Type = W.TableWidthUnitValues.Pct, Width = ((int)(properties.PreferredWidthAsPercentage * 50)).ToString() }
				: new W.TableWidth { Type = W.TableWidthUnitValues.Auto, Width = "0" });
			tableProperties.Append(this.CreateTableBorders(properties.BorderProperties));
			tableProperties.Append(new W.TableLayout { Type = properties.Layout == TableLayout.AutoSize ? W.TableLayoutValues.Autofit : W.TableLayoutValues.Fixed });
			table.Append(tableProperties);
			W.TableGrid grid = new W.TableGrid();
			foreach (float width in columnWidths)
				grid.Append(new W.GridColumn { Width = this.ToTwips(width).ToString() });
			table.Append(grid);
			this.paragraph = null;
			this.Container.Append(table);
			this.containers.Push(table);
		}

		/// <summary>Starts a table of that many columns sharing the width.</summary>
		public void StartTable(int columnCount, TableProperties properties)
		{
			float[] widths = new float[columnCount];
			for (int i = 0; i < columnCount; i++)
				widths[i] = ConvertUnits(6.5f / columnCount, UnitOfMeasurement.Inches, this.Unit);
			this.StartTable(widths, properties);
		}

		public void EndTable()
		{
			while (this.containers.Count > 0 && !(this.containers.Peek() is W.Table))
				this.Pop();
			if (this.containers.Count > 0)
				this.Pop();
		}

		public void StartTableRow(TableRowProperties properties)
		{
			W.TableRow row = new W.TableRow();
			W.TableRowProperties rowProperties = new W.TableRowProperties();
			if (properties != null && properties.IsHeaderRow)
				rowProperties.Append(new W.TableHeader());
			if (properties != null && !properties.AllowPageBreak)
				rowProperties.Append(new W.CantSplit());
			if (rowProperties.HasChildren)
				row.Append(rowProperties);
			this.Container.Append(row);
			this.containers.Push(row);
		}

		public void EndTableRow()
		{
			while (this.containers.Count > 0 && !(this.containers.Peek() is W.TableRow))
				this.Pop();
			if (this.containers.Count > 0)
				this.Pop();
		}

		public void StartTableCell(TableCellProperties properties)
		{
			W.TableCell cell = new W.TableCell();
			W.TableCellProperties cellProperties = new W.TableCellProperties();
			properties = properties ?? new TableCellProperties();
			if (properties.ColumnSpan > 1)
				cellProperties.Append(new W.GridSpan { Val = properties.ColumnSpan });
			if (properties.VerticalMerge != TableCellVerticalMerge.None)
				cellProperties.Append(new W.VerticalMerge { Val = properties.VerticalMerge == TableCellVerticalMerge.Restart ? W.MergedCellValues.Restart : W.MergedCellValues.Continue });
			if (properties.BorderProperties.Style != null || properties.BorderProperties.Sides != null)
			{
				W.TableBorders borders = this.CreateTableBorders(properties.BorderProperties);
				W.TableCellBorders cellBorders = new W.TableCellBorders();
				foreach (OpenXmlElement border in borders.Elements())
					if (border is W.TopBorder || border is W.LeftBorder || border is W.BottomBorder || border is W.RightBorder)
						cellBorders.Append(border.CloneNode(true));
				cellProperties.Append(cellBorders);
			}
			if (properties.BackColor != null && !properties.BackColor.Value.IsEmpty)
			{
				Color color = properties.BackColor.Value;
				cellProperties.Append(new W.Shading { Val = W.ShadingPatternValues.Clear, Color = "auto", Fill = string.Format("{0:X2}{1:X2}{2:X2}", color.R, color.G, color.B) });
			}
			if (properties.Margins != null)
			{
				Padding margins = properties.Margins.Value;
				cellProperties.Append(new W.TableCellMargin(
					new W.TopMargin { Width = this.ToTwips(margins.Top).ToString(), Type = W.TableWidthUnitValues.Dxa },
					new W.LeftMargin { Width = this.ToTwips(margins.Left).ToString(), Type = W.TableWidthUnitValues.Dxa },
					new W.BottomMargin { Width = this.ToTwips(margins.Bottom).ToString(), Type = W.TableWidthUnitValues.Dxa },
					new W.RightMargin { Width = this.ToTwips(margins.Right).ToString(), Type = W.TableWidthUnitValues.Dxa }));
			}
			if (properties.VerticalAlignment != null)
				cellProperties.Append(new W.TableCellVerticalAlignment
				{
					Val = properties.VerticalAlignment == TableCellVerticalAlignment.Center ? W.TableVerticalAlignmentValues.Center
						: properties.VerticalAlignment == TableCellVerticalAlignment.Bottom ? W.TableVerticalAlignmentValues.Bottom : W.TableVerticalAlignmentValues.Top
				});
			cell.Append(cellProperties);
			this.paragraph = null;
			this.Container.Append(cell);
			this.containers.Push(cell);
		}

		public void EndTableCell()
		{
			while (this.containers.Count > 0 && !(this.containers.Peek() is W.TableCell))
				this.Pop();
			if (this.containers.Count > 0)
				this.Pop();
		}

		/// <summary>Closes the innermost open table, row or cell; a cell always ends with a paragraph.</summary>
		private void Pop()
		{
			OpenXmlCompositeElement element = this.containers.Pop();
			W.TableCell cell = element as W.TableCell;
			if (cell != null && !(cell.LastChild is W.Paragraph))
				cell.Append(new W.Paragraph());
			this.paragraph = null;
		}

		/// <summary>A plain stand-in: the document is written when the writer is closed.</summary>
		public void Flush()
		{
		}

		/// <summary>Saves the document (once) with the Open XML SDK.</summary>
		public void Close()
		{
			if (this.saved)
				return;
			this.saved = true;
			if (this.body == null)
				this.body = new W.Body();
			while (this.containers.Count > 0)
				this.Pop();
			using (WordprocessingDocument document = this.fileName != null
				? WordprocessingDocument.Create(this.fileName, WordprocessingDocumentType.Document)
				: WordprocessingDocument.Create(this.stream, WordprocessingDocumentType.Document))
			{
				MainDocumentPart mainPart = document.AddMainDocumentPart();
				foreach (KeyValuePair<string, byte[]> image in this.images)
				{
					ImagePart imagePart = mainPart.AddImagePart(ImagePartType.Png, image.Key);
					using (MemoryStream data = new MemoryStream(image.Value))
						imagePart.FeedData(data);
				}
				if (this.bulletProperties.Count > 0)
					mainPart.AddNewPart<NumberingDefinitionsPart>().Numbering = this.CreateNumbering();
				mainPart.Document = new W.Document(this.body);
				mainPart.Document.Save();
			}
		}

		/// <summary>The list definitions: each level's number format, text (bullet text or "%n."), symbol font and indent
		/// (a quarter inch per level, shifted by the level's Indent).</summary>
		private W.Numbering CreateNumbering()
		{
			W.Numbering numbering = new W.Numbering();
			for (int i = 0; i < this.bulletProperties.Count; i++)
			{
				W.AbstractNum abstractNum = new W.AbstractNum(new W.MultiLevelType { Val = W.MultiLevelValues.HybridMultilevel }) { AbstractNumberId = i };
				foreach (BulletLevelProperties level in this.bulletProperties[i].Levels)
				{
					bool bullet = level.NumberingStyle == AutomaticNumberingStyle.Bullet;
					W.NumberFormatValues format = bullet ? W.NumberFormatValues.Bullet
						: level.NumberingStyle == AutomaticNumberingStyle.LowerLetter ? W.NumberFormatValues.LowerLetter
						: level.NumberingStyle == AutomaticNumberingStyle.UpperLetter ? W.NumberFormatValues.UpperLetter
						: level.NumberingStyle == AutomaticNumberingStyle.LowerRoman ? W.NumberFormatValues.LowerRoman
						: level.NumberingStyle == AutomaticNumberingStyle.UpperRoman ? W.NumberFormatValues.UpperRoman
						: W.NumberFormatValues.Decimal;
					W.Level wordLevel = new W.Level(
						new W.StartNumberingValue { Val = 1 },
						new W.NumberingFormat { Val = format },
						new W.LevelText { Val = bullet ? (level.BulletText ?? "\u2022") : "%" + (level.Level + 1) + "." },
						new W.LevelJustification { Val = W.LevelJustificationValues.Left },
						new W.PreviousParagraphProperties(new W.Indentation
						{
							Left = (360 * (level.Level + 1) + this.ToTwips(level.Indent)).ToString(),
							Hanging = "360"
						})) { LevelIndex = level.Level };
					if (!string.IsNullOrEmpty(level.Font.Name))
						wordLevel.Append(new W.NumberingSymbolRunProperties(new W.RunFonts { Ascii = level.Font.Name, HighAnsi = level.Font.Name, ComplexScript = level.Font.Name }));
					abstractNum.Append(wordLevel);
				}
				numbering.Append(abstractNum);
			}
			for (int i = 0; i < this.bulletProperties.Count; i++)
				numbering.Append(new W.NumberingInstance(new W.AbstractNumId { Val = i }) { NumberID = i + 1 });
			return numbering;
		}

		public void Dispose()
		{
			this.Close();
		}
	}
}
