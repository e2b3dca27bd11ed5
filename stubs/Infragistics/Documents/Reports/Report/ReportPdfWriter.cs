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
	/// (tree nodes indented, table rows, grid rows between which no cell spans), a kept-solid table stays on one page, the
	/// headers, footers and dividers of tables, grids, bands and segments frame their strips (see Frame) and content stops
	/// above the page number. Grid columns and rows take their
	/// fixed sizes, the others share what is left; text is written with its style and alignment, wrapped to its cell's
	/// width and clipped to it.
	/// </summary>
	internal static class ReportPdfWriter
	{
		private sealed class Strip
		{
			public float Height;
			public Action<XGraphics, float> Draw;
			/// <summary>A page break: the next strip starts a new page.</summary>
			public bool NewPage;
			/// <summary>A page of its own (drawn on a page of its size).</summary>
			public PageArea OwnPage;
			/// <summary>The tables, grids, bands and segments the strip is part of, the outermost first.</summary>
			public List<Frame> Frames = new List<Frame>();
			/// <summary>Only space (a margin or padding), left out where it doesn't fit at the foot of a page.</summary>
			public bool Space;
		}

		/// <summary>
		/// The header and footer of a table, grid, band or segment, written before its first strip and after its last; where
		/// it goes on over a page break, the divider and the repeating footers end the page and the repeating headers start
		/// the next. Inner: the divider goes above the repeating footer, else below it.
		/// </summary>
		private sealed class Frame
		{
			public List<Strip> Header = new List<Strip>(), HeaderAgain = new List<Strip>(), Footer = new List<Strip>(), FooterAgain = new List<Strip>(), Divider = new List<Strip>();
			public bool Inner;
		}

		private const float DefaultFontSize = 8.25f;

		/// <summary>The number of the page being drawn, for the page numbers in texts.</summary>
		[ThreadStatic]
		private static int currentPageNumber;

		public static void Write(Report report, Stream stream)
		{
			if (GlobalFontSettings.FontResolver == null)
				GlobalFontSettings.FontResolver = new LocalFontResolver();
			PdfDocument document = new PdfDocument();
			XGraphics measure = XGraphics.CreateMeasureContext(new XSize(10000, 10000), XGraphicsUnit.Point, XPageDirection.Downwards);
			List<KeyValuePair<PdfPage, Section.SectionElement>> numberedPages = new List<KeyValuePair<PdfPage, Section.SectionElement>>();
			foreach (Section.SectionElement section in report.Sections)
				WriteSection(document, section, measure, numberedPages);
			if (document.PageCount == 0)
				document.AddPage();
			DrawPageNumbers(document, numberedPages);
			WriteDocumentSettings(report, document);
			document.Save(stream, false);
		}

		/// <summary>The report's information, custom properties, viewer preferences and attached files.</summary>
		private static void WriteDocumentSettings(Report report, PdfDocument document)
		{
			document.Info.Title = report.Info.Title ?? string.Empty;
			document.Info.Author = report.Info.Author ?? string.Empty;
			document.Info.Creator = report.Info.Creator ?? string.Empty;
			document.Info.Subject = report.Info.Subject ?? string.Empty;
			document.Info.Keywords = report.Info.Keywords ?? string.Empty;
			if (report.Info.Copyright != null)
				document.Info.Elements.SetString("/Copyright", report.Info.Copyright);
			foreach (KeyValuePair<string, string> property in report.Info.Properties)
				document.Info.Elements.SetString("/" + property.Key, property.Value);
			Preferences.PDF.ViewerPreferences viewer = report.Preferences.PDF.Viewer;
			document.ViewerPreferences.HideMenubar = viewer.HideMenubar;
			document.ViewerPreferences.HideToolbar = viewer.HideToolbar;
			document.ViewerPreferences.HideWindowUI = viewer.HideWindowUI;
			foreach (Attachment attachment in report.Attachments)
				document.AddEmbeddedFile(attachment.Name, attachment.FileName);
		}

		private static void WriteSection(PdfDocument document, Section.SectionElement section, XGraphics measure, List<KeyValuePair<PdfPage, Section.SectionElement>> pages)
		{
			float pageWidth = section.PageSize.Width, pageHeight = section.PageSize.Height;
			if (section.PageOrientation == PageOrientation.Landscape)
			{
				pageWidth = section.PageSize.Height;
				pageHeight = section.PageSize.Width;
			}
			Margins margins = section.PageMargins;
			float areaTop = 0, areaBottom = 0;
			foreach (PageArea area in section.PageAreas)
			{
				if (area.Kind == PageAreaKind.Header)
					areaTop = Math.Max(areaTop, area.Height);
				else if (area.Kind == PageAreaKind.Footer)
					areaBottom = Math.Max(areaBottom, area.Height);
			}
			float left = margins.Left, top = margins.Top + areaTop, bottom = pageHeight - margins.Bottom - areaBottom;
			if (section.PageNumbering != null)
				bottom = Math.Min(bottom, pageHeight - margins.Bottom - 20 + section.PageNumbering.OffsetY);
			float width = Math.Max(1, pageWidth - margins.Left - margins.Right);
			List<Strip> body = new List<Strip>();
			flowPageHeight = bottom - top;
			foreach (ReportElement item in section.Items)
			{
				Band.BandElement band = item as Band.BandElement;
				if (band != null)
				{
					float bandWidth = Math.Min(width, Fixed(band.Width, width));
					Frame frame = new Frame { Inner = ((Band.BandHeaderElement)band.Divider).Inner };
					frame.Header = Boxed(band.HeaderElement, band.HeaderElement.Items, left, bandWidth, measure);
					frame.Footer = Boxed(band.FooterElement, band.FooterElement.Items, left, bandWidth, measure);
					frame.Divider = Boxed((Band.BandHeaderElement)band.Divider, ((Band.BandHeaderElement)band.Divider).Items, left, bandWidth, measure);
					frame.HeaderAgain = band.HeaderElement.Repeat ? frame.Header : frame.HeaderAgain;
					frame.FooterAgain = band.FooterElement.Repeat ? frame.Footer : frame.FooterAgain;
					List<Strip> own = new List<Strip>();
					AddStrips(band.Items, left, bandWidth, own, measure);
					AddFramed(body, frame, own);
				}
				else
					AddStrips(new ReportElement[] { item }, left, width, body, measure);
			}
			XGraphics g = null;
			float y = 0, pageTop = 0;
			int pageNumber = 0;
			// A page ends with the decorations that lie in front of its content.
			Action<XGraphics> endPage = page =>
			{
				DrawPageDecorations(page, section, pageNumber, pageWidth, pageHeight, measure, true);
				page.Dispose();
			};
			Func<PdfPage> addPage = () =>
			{
				PdfPage page = document.AddPage();
				pages.Add(new KeyValuePair<PdfPage, Section.SectionElement>(page, section));
				page.Width = XUnit.FromPoint(pageWidth);
				page.Height = XUnit.FromPoint(pageHeight);
				return page;
			};
			// A new page starts with its rear decorations.
			Action startPage = () =>
			{
				g = XGraphics.FromPdfPage(addPage());
				y = top;
				pageNumber = currentPageNumber = document.PageCount;
				DrawPageDecorations(g, section, pageNumber, pageWidth, pageHeight, measure, false);
			};
			Action<List<Strip>> draw = list =>
			{
				foreach (Strip each in Inline(list))
				{
					each.Draw(g, y);
					y += each.Height;
				}
			};
			// A page break (or one ahead): the next strip starts a new page.
			bool broken = false;
			List<Frame> none = new List<Frame>(), last = none;
			for (int i = 0; i < body.Count; i++)
			{
				Strip strip = body[i];
				if (strip.OwnPage != null)
				{
					if (g != null)
						endPage(g);
					PdfPage own = document.AddPage();
					own.Width = XUnit.FromPoint(strip.OwnPage.Width);
					own.Height = XUnit.FromPoint(strip.OwnPage.Height);
					using (XGraphics pageGraphics = XGraphics.FromPdfPage(own))
						DrawElement(pageGraphics, strip.OwnPage.Site, new XRect(0, 0, strip.OwnPage.Width, strip.OwnPage.Height), null, measure);
					g = null;
					last = none;
					broken = false;
					continue;
				}
				if (strip.NewPage)
				{
					broken = true;
					continue;
				}
				// The strip with the headers of what it starts and the footers of what it ends, leaving room for the
				// dividers and repeating footers of what goes on after it.
				int n = i + 1;
				while (n < body.Count && body[n].NewPage)
					n++;
				List<Frame> next = n < body.Count ? body[n].Frames : none;
				float height = strip.Height, need = height;
				foreach (Frame frame in strip.Frames)
				{
					if (!last.Contains(frame))
						need += Total(frame.Header);
					need += next.Contains(frame) ? Total(frame.Divider) + Total(frame.FooterAgain) : Total(frame.Footer);
				}
				if (strip.Space && g != null && !broken && y + need > bottom && y + need - height <= bottom)
				{
					need -= height;
					height = 0;
				}
				if (g == null || broken || (y + need > bottom && y > pageTop))
				{
					if (g != null)
					{
						for (int k = last.Count - 1; k >= 0; k--)
							if (strip.Frames.Contains(last[k]))
							{
								if (last[k].Inner)
									draw(last[k].Divider);
								draw(last[k].FooterAgain);
								if (!last[k].Inner)
									draw(last[k].Divider);
							}
						endPage(g);
					}
					startPage();
					foreach (Frame frame in strip.Frames)
						if (last.Contains(frame))
							draw(frame.HeaderAgain);
					pageTop = y;
					broken = false;
				}
				foreach (Frame frame in strip.Frames)
					if (!last.Contains(frame))
						draw(frame.Header);
				strip.Draw(g, y);
				y += height;
				for (int k = strip.Frames.Count - 1; k >= 0; k--)
					if (!next.Contains(strip.Frames[k]))
						draw(strip.Frames[k].Footer);
				last = strip.Frames;
			}
			// A page break at the end leaves an empty page after it (with its decorations: PDFsharp writes a broken stream for a page drawn on with nothing).
			if (broken && g != null)
			{
				endPage(g);
				g = null;
				if (section.PageAreas.Count > 0 || section.PageBorders != null)
					startPage();
				else
					addPage();
			}
			if (g != null)
				endPage(g);
		}

		private static float Total(List<Strip> strips)
		{
			float height = 0;
			foreach (Strip strip in strips)
				height += strip.Height;
			return height;
		}

		/// <summary>The strips with the headers of the frames they are in written before the first strip and the footers after the last (for what is written without breaking).</summary>
		private static List<Strip> Inline(List<Strip> strips)
		{
			List<Strip> result = new List<Strip>();
			for (int i = 0; i < strips.Count; i++)
			{
				List<Frame> before = i > 0 ? strips[i - 1].Frames : new List<Frame>(), after = i + 1 < strips.Count ? strips[i + 1].Frames : new List<Frame>();
				foreach (Frame frame in strips[i].Frames)
					if (!before.Contains(frame))
						result.AddRange(Inline(frame.Header));
				result.Add(new Strip { Height = strips[i].Height, Draw = strips[i].Draw, NewPage = strips[i].NewPage, OwnPage = strips[i].OwnPage });
				for (int k = strips[i].Frames.Count - 1; k >= 0; k--)
					if (!after.Contains(strips[i].Frames[k]))
						result.AddRange(Inline(strips[i].Frames[k].Footer));
			}
			return result;
		}

		/// <summary>Puts the strips in the frame, around the frames they are in; a frame with no strips gets an empty one, so that its header and footer are written.</summary>
		private static void AddFramed(List<Strip> strips, Frame frame, List<Strip> own)
		{
			if (own.Count == 0)
				own.Add(new Strip { Draw = (g, y) => { } });
			foreach (Strip strip in own)
				strip.Frames.Insert(0, frame);
			strips.AddRange(own);
		}

		/// <summary>A header, footer or divider of a band or segment: its content as one strip inside its paddings, on its background and in its borders, at least its fixed height (none where it is empty).</summary>
		private static List<Strip> Boxed(ReportElement element, IEnumerable<ReportElement> items, float x, float width, XGraphics measure)
		{
			List<Strip> own = new List<Strip>();
			AddStrips(items, x + element.Paddings.Left, Math.Max(1, width - element.Paddings.Left - element.Paddings.Right), own, measure);
			own = Inline(own);
			if (own.Count == 0)
				return own;
			float height = Math.Max(Fixed(element.Height) ?? 0, Total(own) + element.Paddings.Top + element.Paddings.Bottom);
			return new List<Strip>
			{
				new Strip
				{
					Height = height,
					Draw = (g, y) =>
					{
						DrawBox(g, element, new XRect(x, y, width, height));
						float at = y + element.Paddings.Top;
						foreach (Strip strip in own)
						{
							strip.Draw(g, at);
							at += strip.Height;
						}
					}
				}
			};
		}

		/// <summary>A fixed width, a relative width as its percent of the space available, else all of it.</summary>
		private static float Fixed(Width width, float available)
		{
			FixedWidth fixedWidth = width as FixedWidth;
			RelativeWidth relativeWidth = width as RelativeWidth;
			return fixedWidth != null ? fixedWidth.Value : relativeWidth != null ? available * relativeWidth.Value / 100 : available;
		}

		private static float? Fixed(Height height)
		{
			FixedHeight fixedHeight = height as FixedHeight;
			return fixedHeight != null ? fixedHeight.Value : (float?)null;
		}

		private static void AddSpace(List<Strip> strips, float height)
		{
			if (height > 0)
				strips.Add(new Strip { Height = height, Space = true, Draw = (g, y) => { } });
		}

		/// <summary>Trees and tables are split into strips (nodes, rows); anything else is one strip.</summary>
		private static void AddStrips(IEnumerable<ReportElement> items, float x, float width, List<Strip> strips, XGraphics measure)
		{
			foreach (ReportElement item in items)
			{
				Tree.TreeElement tree = item as Tree.TreeElement;
				Table.TableElement table = item as Table.TableElement;
				Segment.SegmentElement segment = item as Segment.SegmentElement;
				if (item is Flow.FlowElement)
					AddFlowStrips((Flow.FlowElement)item, x, width, strips, measure);
				else if (segment != null)
				{
					// A segment's headers and footers frame its content.
					Frame frame = new Frame();
					foreach (Segment.SegmentElement header in segment.Headers)
					{
						List<Strip> boxed = Boxed(header, header.Content, x, width, measure);
						frame.Header.AddRange(boxed);
						if (header.Repeat)
							frame.HeaderAgain.AddRange(boxed);
					}
					foreach (Segment.SegmentElement footer in segment.Footers)
					{
						List<Strip> boxed = Boxed(footer, footer.Content, x, width, measure);
						frame.Footer.AddRange(boxed);
						if (footer.Repeat)
							frame.FooterAgain.AddRange(boxed);
					}
					List<Strip> own = new List<Strip>();
					AddStrips(segment.Items, x, width, own, measure);
					AddSpace(strips, item.Margins.Top);
					AddFramed(strips, frame, own);
					AddSpace(strips, item.Margins.Bottom);
				}
				else if (item is ContainerElement)
				{
					AddSpace(strips, item.Margins.Top);
					AddStrips(((ContainerElement)item).Content, x, width, strips, measure);
					AddSpace(strips, item.Margins.Bottom);
				}
				else if (item is PageBreakElement)
					strips.Add(new Strip { Height = 0, NewPage = true, Draw = (g, y) => { } });
				else if (item is PageAreaElement)
					strips.Add(new Strip { Height = 0, OwnPage = ((PageAreaElement)item).Page, Draw = (g, y) => { } });
				else if (item is List.ListElement)
					AddListStrips((List.ListElement)item, x, width, strips, measure);
				else if (item is ListingElement)
					foreach (string line in ListingLines((ListingElement)item))
						AddTextStrips(new Text.TextElement(line), x, width, strips, measure);
				else if (item is RuleElement)
				{
					RuleElement rule = (RuleElement)item;
					float ruleWidth = rule.Pen != null ? rule.Pen.Width : 1;
					AddSpace(strips, rule.Margins.Top);
					strips.Add(new Strip { Height = ruleWidth, Draw = (g, y) => g.DrawLine(ToXPen(rule.Pen), x + rule.Margins.Left, y + ruleWidth / 2, x + width - rule.Margins.Right, y + ruleWidth / 2) });
					AddSpace(strips, rule.Margins.Bottom);
				}
				else if (item is Text.TextElement && !(item.Parent is SiteElement))
					AddTextStrips((Text.TextElement)item, x, width, strips, measure);
				else if (tree != null)
					AddNodeStrips(tree.RootElement, x, width, strips, measure);
				else if (table != null)
					AddTableStrips(table, x, width, strips, measure);
				else if (item is Grid.GridElement)
					AddGridStrips((Grid.GridElement)item, x, width, strips, measure);
				else
				{
					ReportElement element = item;
					float height = Measure(element, width, measure);
					AddSpace(strips, element.Margins.Top);
					strips.Add(new Strip { Height = height, Draw = (g, y) => DrawElement(g, element, new XRect(x, y, width, height), null) });
					AddSpace(strips, element.Margins.Bottom);
				}
			}
		}

		/// <summary>The height a flow may fill before it goes on to the next page.</summary>
		private static float flowPageHeight = 600;

		/// <summary>A flow with columns fills its columns one after the other, as high as needed to hold its items evenly (at most a page, then it goes on in a new band); without columns its items sit side by side, as many in a row as their widths allow.</summary>
		private static void AddFlowStrips(Flow.FlowElement flow, float x, float width, List<Strip> strips, XGraphics measure)
		{
			List<ReportElement> items = new List<ReportElement>(flow.Content);
			float flowWidth = Math.Min(width - flow.Margins.Left - flow.Margins.Right, Fixed(flow.Width, width));
			float flowX = x + flow.Margins.Left, innerX = flowX + flow.Paddings.Left;
			float inner = Math.Max(1, flowWidth - flow.Paddings.Left - flow.Paddings.Right);
			// Each band (a row of items, or a page of columns): what it draws at its x, one item under the other.
			List<List<KeyValuePair<float, List<Strip>>>> bands = new List<List<KeyValuePair<float, List<Strip>>>>();
			List<float> heights = new List<float>();
			if (flow.Columns.Count == 0)
			{
				for (int i = 0; i < items.Count; )
				{
					List<KeyValuePair<float, List<Strip>>> band = new List<KeyValuePair<float, List<Strip>>>();
					float used = 0, height = 0;
					while (i < items.Count)
					{
						ReportElement item = items[i];
						float slot = Math.Min(inner, Fixed(item.Width, inner) + item.Margins.Left + item.Margins.Right);
						if (band.Count > 0 && used + slot > inner + 0.01)
							break;
						List<Strip> own = new List<Strip>();
						// The item's width is its share of the whole flow, placed after the items before it in the row.
						AddStrips(new[] { item }, innerX + used, inner, own, measure);
						own = Inline(own);
						band.Add(new KeyValuePair<float, List<Strip>>(0, own));
						height = Math.Max(height, Total(own));
						used += slot;
						i++;
					}
					bands.Add(band);
					heights.Add(height);
				}
			}
			else
			{
				float[] columnX = new float[flow.Columns.Count], columnWidth = new float[flow.Columns.Count];
				float cx = innerX;
				for (int c = 0; c < flow.Columns.Count; c++)
				{
					float w = Math.Min(innerX + inner - cx, Fixed(flow.Columns[c].Width, inner));
					if (flow.Columns[c].Width == null)
						w = inner / flow.Columns.Count;
					columnX[c] = cx;
					columnWidth[c] = w;
					cx += w;
				}
				// The items' strips at each column's width (inside its paddings).
				List<Strip>[,] laid = new List<Strip>[items.Count, flow.Columns.Count];
				for (int c = 0; c < flow.Columns.Count; c++)
					for (int i = 0; i < items.Count; i++)
					{
						Paddings paddings = flow.Columns[c].Paddings;
						laid[i, c] = new List<Strip>();
						AddStrips(new[] { items[i] }, columnX[c] + paddings.Left, Math.Max(1, columnWidth[c] - paddings.Left - paddings.Right), laid[i, c], measure);
						laid[i, c] = Inline(laid[i, c]);
					}
				// How many items from the first fill the columns at the height.
				Func<int, float, int> fill = (first, limit) =>
				{
					int i = first;
					for (int c = 0; c < flow.Columns.Count && i < items.Count; c++)
					{
						float used = 0;
						while (i < items.Count && (used == 0 || used + Total(laid[i, c]) <= limit))
							used += Total(laid[i++, c]);
					}
					return i;
				};
				float page = Math.Max(50, flowPageHeight - flow.Paddings.Top - flow.Paddings.Bottom - flow.Margins.Top - flow.Margins.Bottom);
				for (int first = 0; first < items.Count; )
				{
					float limit = page;
					if (fill(first, page) >= items.Count)
					{
						float low = 0, high = page;
						while (high - low > 1)
						{
							float mid = (low + high) / 2;
							if (fill(first, mid) >= items.Count) high = mid; else low = mid;
						}
						limit = high;
					}
					List<KeyValuePair<float, List<Strip>>> band = new List<KeyValuePair<float, List<Strip>>>();
					float height = 0;
					int i = first;
					for (int c = 0; c < flow.Columns.Count && i < items.Count; c++)
					{
						List<Strip> column = new List<Strip>();
						while (i < items.Count && (column.Count == 0 || Total(column) + Total(laid[i, c]) <= limit))
							column.AddRange(laid[i++, c]);
						band.Add(new KeyValuePair<float, List<Strip>>(0, column));
						height = Math.Max(height, Total(column));
					}
					first = i;
					bands.Add(band);
					heights.Add(height);
				}
			}
			AddSpace(strips, flow.Margins.Top);
			for (int b = 0; b < bands.Count; b++)
			{
				List<KeyValuePair<float, List<Strip>>> band = bands[b];
				bool firstBand = b == 0, lastBand = b == bands.Count - 1;
				float contentHeight = heights[b];
				float height = heights[b] + (firstBand ? flow.Paddings.Top : 0) + (lastBand ? flow.Paddings.Bottom : 0);
				strips.Add(new Strip
				{
					Height = height,
					Draw = (g, y) =>
					{
						XRect rect = new XRect(flowX, y, flowWidth, height);
						DrawBackground(g, flow, rect);
						Border all = flow.Borders != null ? flow.Borders.All : null;
						if (all != null && all.Pen != null)
						{
							XPen pen = ToXPen(all.Pen);
							g.DrawLine(pen, rect.Left, rect.Top, rect.Left, rect.Bottom);
							g.DrawLine(pen, rect.Right, rect.Top, rect.Right, rect.Bottom);
							if (firstBand) g.DrawLine(pen, rect.Left, rect.Top, rect.Right, rect.Top);
							if (lastBand) g.DrawLine(pen, rect.Left, rect.Bottom, rect.Right, rect.Bottom);
						}
						float top = y + (firstBand ? flow.Paddings.Top : 0);
						for (int c = 0; c < flow.Columns.Count; c++)
						{
							Border right = flow.Columns[c].Borders != null ? flow.Columns[c].Borders.Right : null;
							if (right != null && right.Pen != null && c < band.Count)
							{
								float lineX = (float)flowX + flow.Paddings.Left;
								for (int k = 0; k <= c; k++)
									lineX += Math.Min(inner, Fixed(flow.Columns[k].Width, inner));
								g.DrawLine(ToXPen(right.Pen), lineX, top, lineX, top + contentHeight);
							}
						}
						foreach (KeyValuePair<float, List<Strip>> part in band)
						{
							float partY = top;
							foreach (Strip strip in part.Value)
							{
								strip.Draw(g, partY);
								partY += strip.Height;
							}
						}
					}
				});
			}
			AddSpace(strips, flow.Margins.Bottom);
		}

		/// <summary>A text on its own is wrapped to its width and written a line per strip (so it flows over pages), inside its margins and paddings.</summary>
		private static void AddTextStrips(Text.TextElement text, float x, float width, List<Strip> strips, XGraphics measure)
		{
			float textWidth = Math.Min(width - text.Margins.Left - text.Margins.Right, Fixed(text.Width, width));
			float inner = Math.Max(1, textWidth - text.Paddings.Left - text.Paddings.Right);
			float textX = x + text.Margins.Left;
			XFont font = GetFont(text.Style, text.Content);
			List<string> lines = WrapLines(text.Content, font, inner - 2, measure);
			float lineHeight = (float)LineFont(text, font).GetHeight() + text.Interval;
			AddSpace(strips, text.Margins.Top);
			if (text.Paddings.Top > 0)
				strips.Add(new Strip { Height = text.Paddings.Top, Draw = (g, y) => DrawBackground(g, text, new XRect(textX, y, textWidth, text.Paddings.Top)) });
			int lineStart = 0;
			foreach (string line in lines)
			{
				string value = line;
				lineStart = Math.Max(0, text.Content.IndexOf(line, lineStart, StringComparison.Ordinal));
				List<Tuple<int, int, Text.Style>> runs = text.Runs.ConvertAll(r => Tuple.Create(r.Item1 - lineStart, r.Item2, r.Item3));
				lineStart += line.Length;
				strips.Add(new Strip
				{
					Height = lineHeight,
					Draw = (g, y) =>
					{
						DrawBackground(g, text, new XRect(textX, y, textWidth, lineHeight));
						if (text.Heading != TextHeading.None && (object)value == (object)lines[0] && g.PdfPage != null)
							g.PdfPage.Owner.Outlines.Add(text.Content.Replace("\n", " "), g.PdfPage);
						// The text's targets are named places of the document, where its links inside it go.
						if ((object)value == (object)lines[0] && g.PdfPage != null)
							foreach (string name in text.TargetNames)
								g.PdfPage.Owner.AddNamedDestination(name, currentPageNumber, PdfSharp.Pdf.Advanced.PdfNamedDestinationParameters.CreatePosition(textX, g.PdfPage.Height.Point - y));
						Text.TextElement lineText = new Text.TextElement(value) { Style = text.Style, Alignment = text.RawAlignment, Links = text.Links, Runs = runs };
						DrawText(g, lineText, new XRect(textX + text.Paddings.Left, y, inner, lineHeight), null);
					}
				});
			}
			if (text.Paddings.Bottom > 0)
				strips.Add(new Strip { Height = text.Paddings.Bottom, Draw = (g, y) => DrawBackground(g, text, new XRect(textX, y, textWidth, text.Paddings.Bottom)) });
			AddSpace(strips, text.Margins.Bottom);
		}

		/// <summary>Splits text into lines: at line breaks, and between words where a line gets wider than the width.</summary>
		internal static List<string> WrapLines(string content, XFont font, double width, XGraphics measure)
		{
			List<string> lines = new List<string>();
			foreach (string paragraph in content.Replace("\r", string.Empty).Split('\n'))
			{
				string line = string.Empty;
				foreach (string word in paragraph.Split(' '))
				{
					string candidate = line.Length == 0 ? word : line + " " + word;
					if (line.Length > 0 && measure.MeasureString(candidate, font).Width > width)
					{
						lines.Add(line);
						line = word;
					}
					else
						line = candidate;
				}
				lines.Add(line);
			}
			return lines;
		}

		/// <summary>Each item of a list starts with its bullet (or number), its content indented.</summary>
		private static void AddListStrips(List.ListElement list, float x, float width, List<Strip> strips, XGraphics measure)
		{
			AddSpace(strips, list.Margins.Top + list.Paddings.Top);
			for (int i = 0; i < list.Items.Count; i++)
			{
				if (i > 0)
					AddSpace(strips, list.Interval);
				List<Strip> own = new List<Strip>();
				float indent = list.Bullets.Indent;
				AddStrips(((ContainerElement)list.Items[i]).Content, x + indent, Math.Max(1, width - indent), own, measure);
				string bullet = list.Bullets.GetText(i);
				Text.Style bulletStyle = list.Bullets.Style;
				float bulletX = x + Math.Max(0, list.Bullets.OffsetX - 10);
				if (own.Count > 0)
				{
					Action<XGraphics, float> first = own[0].Draw;
					float firstHeight = own[0].Height;
					own[0].Draw = (g, y) =>
					{
						first(g, y);
						DrawText(g, new Text.TextElement(bullet) { Style = bulletStyle }, new XRect(bulletX, y, Math.Max(10, indent - (bulletX - x)), firstHeight), null);
					};
				}
				strips.AddRange(own);
			}
			AddSpace(strips, list.Margins.Bottom + list.Paddings.Bottom);
		}

		/// <summary>A table of contents lists the texts with a heading (indented by level); an index lists the texts of the targets, sorted.</summary>
		private static List<string> ListingLines(ListingElement listing)
		{
			List<string> lines = new List<string>();
			object parent = listing.Parent;
			Section.SectionElement section = parent as Section.SectionElement;
			if (section == null)
				return lines;
			foreach (Section.SectionElement each in section.Parent.Sections)
				CollectListing(each, listing.Listing.IsIndex, lines);
			if (listing.Listing.IsIndex)
				lines.Sort(StringComparer.CurrentCultureIgnoreCase);
			return lines;
		}

		private static void CollectListing(ReportElement element, bool index, List<string> lines)
		{
			Text.TextElement text = element as Text.TextElement;
			if (text != null && index)
				lines.AddRange(text.Targets);
			else if (text != null && text.Heading != TextHeading.None)
				lines.Add(new string(' ', 4 * ((int)text.Heading - 1)) + text.Content);
			foreach (ReportElement item in element.Items)
				CollectListing(item, index, lines);
		}

		/// <summary>Page borders, headers, footers, stationery and rear decorations of a new page; or (front) the decorations not at the rear, over its content.</summary>
		private static void DrawPageDecorations(XGraphics g, Section.SectionElement section, int pageNumber, float pageWidth, float pageHeight, XGraphics measure, bool front)
		{
			Margins margins = section.PageMargins;
			XRect inside = new XRect(margins.Left, margins.Top, pageWidth - margins.Left - margins.Right, pageHeight - margins.Top - margins.Bottom);
			// Page borders are drawn only from their All border, as one rectangle at the page
			// margins. Sides set one by one are not drawn in this stub, unlike Infragistics, which
			// draws each side that is set.
			if (!front && section.PageBorders != null && section.PageBorders.All != null)
				g.DrawRectangle(ToXPen(section.PageBorders.All.Pen), inside);
			foreach (PageArea area in section.PageAreas)
			{
				XRect rect = area.Kind == PageAreaKind.Header ? new XRect(inside.X, inside.Y, inside.Width, area.Height)
					: area.Kind == PageAreaKind.Footer ? new XRect(inside.X, inside.Bottom - area.Height, inside.Width, area.Height)
					: inside;
				// A decoration's MasterRange is not read here. Unless ranges were added with
				// AddRange, the decoration is drawn on every page of the section, whereas
				// Infragistics shows it only on the pages its master range selects (odd, even,
				// first or last).
				if (area.Kind == PageAreaKind.Decoration && area.Ranges.Count > 0 && !area.Ranges.Exists(r => pageNumber >= r[0] && pageNumber <= r[1]))
					continue;
				if ((area.Kind == PageAreaKind.Decoration && !area.Rear) != front)
					continue;
				DrawElement(g, area.Site, rect, null, measure);
			}
		}

		/// <summary>Writes the page numbers once all pages exist: numbered through the document where numbering continues, else within the section.</summary>
		private static void DrawPageNumbers(PdfDocument document, List<KeyValuePair<PdfPage, Section.SectionElement>> pages)
		{
			for (int i = 0; i < pages.Count; i++)
			{
				Section.SectionElement section = pages[i].Value;
				Section.PageNumbering numbering = section.PageNumbering;
				if (numbering == null)
					continue;
				List<KeyValuePair<PdfPage, Section.SectionElement>> own = pages.FindAll(p => p.Value == section);
				int pageNumber = numbering.Continue ? i + 1 : own.FindIndex(p => p.Key == pages[i].Key) + 1;
				int total = numbering.Continue ? pages.Count : own.Count;
				if (numbering.SkipFirst && pageNumber == 1)
					continue;
				using (XGraphics g = XGraphics.FromPdfPage(pages[i].Key, XGraphicsPdfPageOptions.Append))
					DrawPageNumber(g, section, numbering, pageNumber, total, (float)pages[i].Key.Width.Point, (float)pages[i].Key.Height.Point);
			}
		}

		private static void DrawPageNumber(XGraphics g, Section.SectionElement section, Section.PageNumbering numbering, int pageNumber, int total, float pageWidth, float pageHeight)
		{
			Margins margins = section.PageMargins;
			XRect inside = new XRect(margins.Left, margins.Top, pageWidth - margins.Left - margins.Right, pageHeight - margins.Top - margins.Bottom);
			string number = (numbering.Template ?? "[Page #]").Replace("[Page #]", pageNumber.ToString()).Replace("[TotalPages]", total.ToString());
			Text.TextElement text = new Text.TextElement(number) { Style = numbering.Style };
			text.Alignment = numbering.Alignment == PageNumberAlignment.Right ? TextAlignment.Right : numbering.Alignment == PageNumberAlignment.Center ? TextAlignment.Center : TextAlignment.Left;
			DrawText(g, text, new XRect(inside.X + numbering.OffsetX, inside.Bottom - 20 + numbering.OffsetY, inside.Width, 20), null);
		}

		private static float MeasureWrapped(Text.TextElement text, float width, XGraphics measure)
		{
			XFont font = GetFont(text.Style, text.Content);
			return (float)(LineFont(text, font).GetHeight() * WrapLines(text.Content, font, width - 2, measure).Count) + 2;
		}

		private static void DrawBackground(XGraphics g, ReportElement element, XRect rect)
		{
			if (element.Background != null && element.Background.Brush != null && rect.Width > 0 && rect.Height > 0)
			{
				XBrush brush = ToXBrush(element.Background.Brush, rect);
				if (brush != null)
					g.DrawRectangle(brush, rect);
			}
		}

		/// <summary>Draws a shape of a site (positions from the site's top left).</summary>
		private static void DrawShape(XGraphics g, Shapes.Shape shape, XRect site)
		{
			XPen pen = shape.Pen != null ? ToXPen(shape.Pen) : null;
			XBrush brush = shape.Brush != null ? ToXBrush(shape.Brush, new XRect(site.X + shape.X, site.Y + shape.Y, Math.Max(1, shape.Width), Math.Max(1, shape.Height))) : null;
			XGraphicsState state = g.Save();
			g.TranslateTransform(site.X, site.Y);
			if (shape.Angle != 0 && shape.Kind != Shapes.ShapeKind.Label)
				g.RotateAtTransform(-shape.Angle, new XPoint(shape.X + shape.Width / 2, shape.Y + shape.Height / 2));
			XRect box = new XRect(shape.X, shape.Y, Math.Max(0, shape.Width), Math.Max(0, shape.Height));
			switch (shape.Kind)
			{
				case Shapes.ShapeKind.Rectangle:
					if (shape.Radius > 0)
						g.DrawRoundedRectangle(pen, brush, box, new XSize(shape.Radius * 2, shape.Radius * 2));
					else
						g.DrawRectangle(pen, brush, box);
					break;
				case Shapes.ShapeKind.Ellipse:
					g.DrawEllipse(pen, brush, box);
					break;
				case Shapes.ShapeKind.Pie:
					g.DrawPie(pen, brush, box, shape.StartAngle, shape.EndAngle - shape.StartAngle);
					break;
				case Shapes.ShapeKind.Arc:
					g.DrawArc(pen ?? new XPen(XColors.Black), box, shape.StartAngle, shape.EndAngle - shape.StartAngle);
					break;
				case Shapes.ShapeKind.Line:
					g.DrawLine(pen ?? new XPen(XColors.Black), shape.X1, shape.Y1, shape.X2, shape.Y2);
					break;
				case Shapes.ShapeKind.Polyline:
				case Shapes.ShapeKind.Polygon:
					if (shape.Points != null && shape.Points.Length > 1)
					{
						XPoint[] points = Array.ConvertAll(shape.Points, p => new XPoint(p.X, p.Y));
						if (shape.Kind == Shapes.ShapeKind.Polygon)
							g.DrawPolygon(pen, brush, points, XFillMode.Alternate);
						else
							g.DrawLines(pen ?? new XPen(XColors.Black), points);
					}
					break;
				case Shapes.ShapeKind.Path:
					XGraphicsPath path = new XGraphicsPath();
					XPoint current = new XPoint();
					foreach (KeyValuePair<char, float[]> step in shape.Steps)
					{
						float[] v = step.Value;
						if (step.Key == 'M')
						{
							path.StartFigure();
							current = new XPoint(v[0], v[1]);
						}
						else if (step.Key == 'L')
						{
							path.AddLine(current, new XPoint(v[0], v[1]));
							current = new XPoint(v[0], v[1]);
						}
						else if (step.Key == 'C')
						{
							path.AddBezier(current, new XPoint(v[0], v[1]), new XPoint(v[2], v[3]), new XPoint(v[4], v[5]));
							current = new XPoint(v[4], v[5]);
						}
						else
							path.CloseFigure();
					}
					g.DrawPath(pen, brush, path);
					break;
				case Shapes.ShapeKind.Label:
					if (!string.IsNullOrEmpty(shape.Text))
					{
						g.RotateAtTransform(-shape.Angle, new XPoint(shape.X, shape.Y));
						Text.TextElement label = new Text.TextElement(shape.Text) { Style = new Text.Style(shape.Font, shape.Brush) };
						DrawText(g, label, new XRect(shape.X, shape.Y, 400, 40), null);
					}
					break;
			}
			g.Restore(state);
		}

		private static XPen ToXPen(Infragistics.Documents.Reports.Graphics.Pen pen)
		{
			if (pen == null)
				return new XPen(XColors.Black, 1);
			XPen xpen = new XPen(ToXColor(pen.Color), pen.Width);
			xpen.DashStyle = pen.DashStyle == DashStyle.Dash ? XDashStyle.Dash : pen.DashStyle == DashStyle.Dot ? XDashStyle.Dot
				: pen.DashStyle == DashStyle.DashDot ? XDashStyle.DashDot : pen.DashStyle == DashStyle.DashDotDot ? XDashStyle.DashDotDot : XDashStyle.Solid;
			return xpen;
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

		/// <summary>A row of one cell holding only tables, grids or trees is split further; other rows are one strip each. The header, footer and divider frame the rows. A kept-solid table is one strip.</summary>
		private static void AddTableStrips(Table.TableElement table, float x, float width, List<Strip> strips, XGraphics measure)
		{
			float tableWidth = Math.Min(width, Fixed(table.Width, width));
			Func<ReportElement, List<Strip>> rowStrips = row =>
			{
				List<Strip> own = new List<Strip>();
				ReportElement onlyCell = row.Items.Count == 1 ? row.Items[0] : null;
				if (onlyCell != null && onlyCell.Background == null && onlyCell.Borders == null && Fixed(row.Height) == null
					&& onlyCell.Items.Count > 0 && onlyCell.Items.TrueForAll(i => i is Table.TableElement || i is Grid.GridElement || i is Tree.TreeElement))
				{
					AddStrips(onlyCell.Items, x, tableWidth, own, measure);
					return own;
				}
				if (row.Items.Count == 0)
					return own;
				float height = MeasureTableRow(row, tableWidth, measure);
				own.Add(new Strip { Height = height, Draw = (g, y) => DrawTableRow(g, row, new XRect(x, y, tableWidth, height), measure) });
				return own;
			};
			QuickTable.QuickTableElement quick = table as QuickTable.QuickTableElement;
			Frame frame = new Frame
			{
				Header = Inline(rowStrips(table.HeaderElement)),
				Footer = Inline(rowStrips(table.FooterElement)),
				Divider = Inline(rowStrips(quick != null ? (ReportElement)quick.Divider : (Table.TableHeaderElement)((Table.ITable)table).Divider)),
				Inner = ((Table.TableHeaderElement)((Table.ITable)table).Divider).Inner
			};
			frame.HeaderAgain = table.HeaderElement.Repeat ? frame.Header : frame.HeaderAgain;
			frame.FooterAgain = table.FooterElement.Repeat ? frame.Footer : frame.FooterAgain;
			List<Strip> rows = new List<Strip>();
			foreach (ReportElement row in table.Items)
				rows.AddRange(rowStrips(row));
			if (!table.KeepSolid)
			{
				AddFramed(strips, frame, rows);
				return;
			}
			List<Strip> solid = new List<Strip>();
			AddFramed(solid, frame, rows);
			solid = Inline(solid);
			float solidHeight = Total(solid);
			strips.Add(new Strip
			{
				Height = solidHeight,
				Draw = (g, y) =>
				{
					DrawBox(g, table, new XRect(x, y, tableWidth, solidHeight));
					foreach (Strip strip in solid)
					{
						strip.Draw(g, y);
						y += strip.Height;
					}
				}
			});
		}

		/// <summary>A grid is one strip a band of rows, a band ending where no cell spans on into the next row; its header, footer and divider rows frame the others.</summary>
		private static void AddGridStrips(Grid.GridElement grid, float x, float width, List<Strip> strips, XGraphics measure)
		{
			float[] columns, rows;
			List<KeyValuePair<Grid.GridCellElement, XRect>> cells = LayoutGrid(grid, width, measure, out columns, out rows);
			float gridWidth = 0, bandTop = 0;
			foreach (float column in columns)
				gridWidth += column;
			Func<List<KeyValuePair<Grid.GridCellElement, XRect>>, float, float, Strip> bandStrip = (laid, offset, height) =>
			{
				List<KeyValuePair<Grid.GridCellElement, XRect>> band = laid.FindAll(c => c.Value.Y >= offset - 0.01 && c.Value.Y < offset + height - 0.01);
				return new Strip
				{
					Height = height,
					Draw = (g, y) =>
					{
						DrawBox(g, grid, new XRect(x, y, gridWidth, height));
						foreach (KeyValuePair<Grid.GridCellElement, XRect> cell in band)
						{
							XRect cellRect = new XRect(x + cell.Value.X, y + cell.Value.Y - offset, cell.Value.Width, cell.Value.Height);
							DrawBox(g, cell.Key, cellRect);
							DrawContent(g, cell.Key.Items, cellRect, cell.Key.Alignment, measure);
						}
					}
				};
			};
			Grid.GridHeaderElement header = (Grid.GridHeaderElement)grid.Header, footer = (Grid.GridHeaderElement)grid.Footer, divider = (Grid.GridHeaderElement)grid.Divider;
			Frame frame = new Frame { Inner = divider.Inner };
			List<Strip> own = new List<Strip>();
			for (int r = 0; r < rows.Length; )
			{
				int first = r;
				float bandBottom = bandTop + rows[r++];
				foreach (KeyValuePair<Grid.GridCellElement, XRect> cell in cells)
					while (r < rows.Length && cell.Value.Y < bandBottom - 0.01 && cell.Value.Bottom > bandBottom + 0.01)
						bandBottom += rows[r++];
				Strip strip = bandStrip(cells, bandTop, bandBottom - bandTop);
				if (first == 0 && r == 1 && header.Items.Count > 0)
					frame.Header.Add(strip);
				else if (first == rows.Length - 1 && footer.Items.Count > 0)
					frame.Footer.Add(strip);
				else
					own.Add(strip);
				bandTop = bandBottom;
			}
			if (divider.Items.Count > 0)
			{
				float[] dividerColumns, dividerRows;
				frame.Divider.Add(bandStrip(LayoutGrid(grid, width, measure, out dividerColumns, out dividerRows, new List<ReportElement> { divider }), 0, dividerRows[0]));
			}
			frame.HeaderAgain = header.Repeat ? frame.Header : frame.HeaderAgain;
			frame.FooterAgain = footer.Repeat ? frame.Footer : frame.FooterAgain;
			AddSpace(strips, grid.Margins.Top);
			AddFramed(strips, frame, own);
			AddSpace(strips, grid.Margins.Bottom);
		}

		private static float[] CellWidths(ReportElement row, float width)
		{
			float[] widths = new float[row.Items.Count];
			float used = 0;
			int free = 0, column = 0;
			QuickTable.QuickTableElement quick = row.Parent as QuickTable.QuickTableElement;
			for (int i = 0; i < widths.Length; i++)
			{
				FixedWidth fixedWidth = row.Items[i].Width as FixedWidth;
				QuickTable.QuickCellElement quickCell = row.Items[i] as QuickTable.QuickCellElement;
				// A quick table's cell spanning columns is as wide as they are.
				if (quick != null && quickCell != null && quickCell.ColSpan > 1 && column + quickCell.ColSpan <= quick.Columns.Count)
				{
					float span = 0;
					for (int k = column; k < column + quickCell.ColSpan; k++)
						span += quick.Columns[k];
					fixedWidth = new FixedWidth(span);
				}
				column += quickCell != null ? Math.Max(1, quickCell.ColSpan) : 1;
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
				return MeasureWrapped(text, width, measure);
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
				return ((CanvasElement)item).Bottom + item.Paddings.Top + item.Paddings.Bottom;
			if (item is SiteElement)
			{
				SiteElement site = (SiteElement)item;
				float height = 0;
				foreach (ReportElement siteItem in item.Items)
				{
					Text.TextElement siteText = siteItem as Text.TextElement;
					ImageElement siteImage = siteItem as ImageElement;
					if (siteText != null)
						height = Math.Max(height, siteText.Y + MeasureWrapped(siteText, Fixed(siteText.Width, width), measure));
					else if (siteImage != null && site.ImagePositions.ContainsKey(siteImage))
						height = Math.Max(height, site.ImagePositions[siteImage].Y + Measure(siteImage, width, measure));
				}
				foreach (Shapes.Shape shape in site.ShapeList)
					height = Math.Max(height, shape.Bottom);
				return height + site.Paddings.Top + site.Paddings.Bottom;
			}
			return 0;
		}

		/// <summary>Places the cells of a grid: fixed column widths, the other columns share the rest; fixed row heights, the others as high as their cells.</summary>
		private static List<KeyValuePair<Grid.GridCellElement, XRect>> LayoutGrid(Grid.GridElement grid, float width, XGraphics measure, out float[] columns, out float[] rows, List<ReportElement> gridRows = null)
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
			gridRows = gridRows ?? grid.WrittenRows;
			int rowCount = gridRows.Count;
			rows = new float[rowCount];
			bool[,] taken = new bool[rowCount, columnCount];
			List<KeyValuePair<Grid.GridCellElement, int[]>> placed = new List<KeyValuePair<Grid.GridCellElement, int[]>>();
			for (int r = 0; r < rowCount; r++)
			{
				int c = 0;
				foreach (Grid.GridCellElement cell in gridRows[r].Items)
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
				float? fixedHeight = Fixed(gridRows[r].Height);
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
			// A cell spanning rows that don't hold its content makes the last of them (not of fixed height) higher.
			foreach (KeyValuePair<Grid.GridCellElement, int[]> cell in placed)
			{
				int first = cell.Value[0], last = first + cell.Value[2] - 1;
				while (last > first && Fixed(gridRows[last].Height) != null)
					last--;
				if (cell.Value[2] == 1 || Fixed(gridRows[last].Height) != null)
					continue;
				float cellWidth = 0, have = 0;
				for (int cc = cell.Value[1]; cc < cell.Value[1] + cell.Value[3]; cc++)
					cellWidth += columns[cc];
				for (int rr = first; rr < first + cell.Value[2]; rr++)
					have += rows[rr];
				rows[last] += Math.Max(0, (Fixed(cell.Key.Height) ?? MeasureContent(cell.Key.Items, cellWidth, measure)) - have);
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
			else if (canvas != null)
				DrawCanvas(g, canvas, rect);
			else if (item is SiteElement)
			{
				SiteElement site = (SiteElement)item;
				DrawBox(g, site, rect);
				XRect inner = new XRect(rect.X + site.Paddings.Left, rect.Y + site.Paddings.Top, Math.Max(0, rect.Width - site.Paddings.Left - site.Paddings.Right), Math.Max(0, rect.Height - site.Paddings.Top - site.Paddings.Bottom));
				foreach (Shapes.Shape shape in site.ShapeList)
					DrawShape(g, shape, inner);
				foreach (ReportElement siteItem in item.Items)
				{
					Text.TextElement siteText = siteItem as Text.TextElement;
					ImageElement siteImage = siteItem as ImageElement;
					if (siteText != null)
					{
						XGraphicsState state = g.Save();
						XPoint at = new XPoint(inner.X + siteText.X, inner.Y + siteText.Y);
						g.RotateAtTransform(-siteText.Rotation, at);
						// The text's box (background, borders) holds its wrapped lines inside its paddings.
						Paddings paddings = siteText.Paddings;
						float textWidth = Fixed(siteText.Width, (float)inner.Width);
						float textHeight = Fixed(siteText.Height) ?? MeasureWrapped(siteText, textWidth - paddings.Left - paddings.Right, measure) + paddings.Top + paddings.Bottom;
						DrawBox(g, siteText, new XRect(at.X, at.Y, textWidth, textHeight));
						DrawText(g, siteText, new XRect(at.X + paddings.Left, at.Y + paddings.Top, Math.Max(0, textWidth - paddings.Left - paddings.Right), Math.Max(0, textHeight - paddings.Top - paddings.Bottom)), null);
						g.Restore(state);
					}
					else if (siteImage != null && siteImage.Image.Native != null && site.ImagePositions.ContainsKey(siteImage))
					{
						System.Drawing.PointF at = site.ImagePositions[siteImage];
						double imageWidth = Fixed(siteImage.Width, siteImage.Image.Native.Width * 72f / 96f);
						double imageHeight = imageWidth * siteImage.Image.Native.Height / Math.Max(1, siteImage.Image.Native.Width);
						DrawImage(g, siteImage.Image.Native, new XRect(inner.X + at.X, inner.Y + at.Y, imageWidth, imageHeight), null, imageWidth, imageHeight);
					}
				}
			}
		}

		/// <summary>A canvas's box (as wide as its width, else all of the rectangle), then inside its paddings what GDI+ drew on its bitmap, its shapes over it, and its links to pages of the document.</summary>
		private static void DrawCanvas(XGraphics g, CanvasElement canvas, XRect rect)
		{
			XRect box = new XRect(rect.X, rect.Y, Math.Min(rect.Width, Fixed(canvas.Width, (float)rect.Width)), rect.Height);
			DrawBox(g, canvas, box);
			XRect inner = new XRect(box.X + canvas.Paddings.Left, box.Y + canvas.Paddings.Top, Math.Max(0, box.Width - canvas.Paddings.Left - canvas.Paddings.Right), Math.Max(0, box.Height - canvas.Paddings.Top - canvas.Paddings.Bottom));
			XGraphicsState state = g.Save();
			g.IntersectClip(box);
			System.Drawing.Rectangle used = canvas.UsedPixels;
			if (used.Width > 0 && used.Height > 0)
				using (System.Drawing.Bitmap drawn = canvas.Bitmap.Clone(used, System.Drawing.Imaging.PixelFormat.Format32bppArgb))
					DrawImage(g, drawn, new XRect(inner.X, inner.Y, used.Width * 72.0 / 96, used.Height * 72.0 / 96), null, used.Width * 72.0 / 96, used.Height * 72.0 / 96);
			foreach (Shapes.Shape shape in canvas.ShapeList)
				DrawShape(g, shape, inner);
			g.Restore(state);
			if (g.PdfPage == null)
				return;
			double pageHeight = g.PdfPage.Height.Point;
			foreach (Tuple<int, System.Drawing.PointF, List<System.Drawing.RectangleF>> link in canvas.Links)
				foreach (System.Drawing.RectangleF area in link.Item3)
					g.PdfPage.AddDocumentLink(new PdfRectangle(new XPoint(inner.X + area.Left, pageHeight - inner.Y - area.Bottom), new XPoint(inner.X + area.Right, pageHeight - inner.Y - area.Top)),
						link.Item1 + 1, new XPoint(link.Item2.X, pageHeight - link.Item2.Y));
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

		/// <summary>
		/// Solid brushes keep their colour. A linear gradient runs in only four directions, picked
		/// by its angle: 90 or 270 is vertical, 135 and 315 are diagonal, and any other angle is
		/// horizontal. Radial gradient and hatch brushes are filled with one colour, their first
		/// colour or their back colour. Infragistics paints these brushes as gradients at their own
		/// angle and as hatch patterns.
		/// </summary>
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
			// Only the All border is drawn. It is always half a point wide, whatever the pen's
			// width, and dash-dot styles come out solid. A box whose borders are set one side at a
			// time gets no border in this stub, whereas Infragistics draws each side that is set,
			// with its pen's width and dash style.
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
			string family = font == null ? "Arial" : style.Font.FileName == null ? font.Name : LocalFontResolver.Add(style.Font.FileName);
			return new XFont(family, font != null ? font.SizeInPoints : DefaultFontSize, fontStyle,
				new XPdfFontOptions(ansi ? PdfFontEncoding.WinAnsi : PdfFontEncoding.Unicode));
		}

		/// <summary>The line (starting at lineStart in the text's content) cut where the text's runs in a style of their own start and end: each piece with that style (null: the text's style).</summary>
		private static List<KeyValuePair<string, Text.Style>> Pieces(string line, int lineStart, Text.TextElement text)
		{
			List<KeyValuePair<string, Text.Style>> pieces = new List<KeyValuePair<string, Text.Style>>();
			int at = 0;
			foreach (Tuple<int, int, Text.Style> run in text.Runs)
			{
				int from = Math.Max(run.Item1 - lineStart, at), to = Math.Min(run.Item1 + run.Item2 - lineStart, line.Length);
				if (to <= from)
					continue;
				if (from > at)
					pieces.Add(new KeyValuePair<string, Text.Style>(line.Substring(at, from - at), null));
				pieces.Add(new KeyValuePair<string, Text.Style>(line.Substring(from, to - from), run.Item3));
				at = to;
			}
			if (at < line.Length)
				pieces.Add(new KeyValuePair<string, Text.Style>(line.Substring(at), null));
			return pieces;
		}

		/// <summary>The width of the text, each piece in its own font.</summary>
		private static double MeasurePieces(XGraphics g, string line, int lineStart, Text.TextElement text, XFont font)
		{
			double width = 0;
			foreach (KeyValuePair<string, Text.Style> piece in Pieces(line, lineStart, text))
				width += g.MeasureString(piece.Key, piece.Value == null ? font : GetFont(piece.Value, piece.Key)).Width;
			return width;
		}

		/// <summary>The tallest of the text's font and the fonts of its runs (its lines are that high).</summary>
		private static XFont LineFont(Text.TextElement text, XFont font)
		{
			foreach (Tuple<int, int, Text.Style> run in text.Runs)
			{
				XFont runFont = GetFont(run.Item3, string.Empty);
				if (runFont.GetHeight() > font.GetHeight())
					font = runFont;
			}
			return font;
		}

		/// <summary>The height of the font above its baseline.</summary>
		private static double Ascent(XFont font)
		{
			return font.GetHeight() * font.CellAscent / font.CellSpace;
		}

		/// <summary>Writes the text wrapped to the rectangle less a point each side, aligned in it, clipped to it.</summary>
		private static void DrawText(XGraphics g, Text.TextElement text, XRect rect, ContentAlignment cellAlignment)
		{
			string content = text.Content;
			for (int i = text.PageNumberPositions.Count - 1; i >= 0; i--)
				content = content.Remove(text.PageNumberPositions[i], 1).Insert(text.PageNumberPositions[i], currentPageNumber.ToString());
			if (content.Trim().Length == 0 || rect.Width <= 0 || rect.Height <= 0)
				return;
			XFont font = GetFont(text.Style, content);
			XBrush brush = text.Style != null && text.Style.Brush != null ? ToXBrush(text.Style.Brush, rect) : XBrushes.Black;
			Alignment horizontal = text.RawAlignment != null ? text.RawAlignment.Horizontal : cellAlignment != null ? cellAlignment.Horizontal : Alignment.Left;
			Alignment vertical = text.RawAlignment != null ? text.RawAlignment.Vertical : cellAlignment != null ? cellAlignment.Vertical : Alignment.Top;
			XRect inner = new XRect(rect.X + 1, rect.Y, Math.Max(0, rect.Width - 2), rect.Height);
			List<string> lines = WrapLines(content, font, inner.Width, g);
			XFont lineFont = LineFont(text, font);
			double lineHeight = lineFont.GetHeight();
			double blockHeight = lineHeight * lines.Count;
			double y = vertical == Alignment.Middle ? inner.Y + (inner.Height - blockHeight) / 2 : vertical == Alignment.Bottom ? inner.Bottom - blockHeight : inner.Y + 1;
			XStringFormat format = new XStringFormat();
			format.Alignment = horizontal == Alignment.Center ? XStringAlignment.Center : horizontal == Alignment.Right ? XStringAlignment.Far : XStringAlignment.Near;
			format.LineAlignment = XLineAlignment.Near;
			XGraphicsState state = g.Save();
			g.IntersectClip(rect);
			int lineStart = 0;
			foreach (string line in lines)
			{
				lineStart = Math.Max(0, content.IndexOf(line, lineStart, StringComparison.Ordinal));
				double lineWidth = MeasurePieces(g, line, lineStart, text, font);
				double start = format.Alignment == XStringAlignment.Center ? inner.X + (inner.Width - lineWidth) / 2 : format.Alignment == XStringAlignment.Far ? inner.Right - lineWidth : inner.X;
				if (text.Runs.Count == 0)
					g.DrawString(line, font, brush ?? XBrushes.Black, new XRect(inner.X, y, inner.Width, lineHeight), format);
				else
				{
					// Texts added with a style of their own are written in it, on the line's baseline.
					double x = start;
					foreach (KeyValuePair<string, Text.Style> piece in Pieces(line, lineStart, text))
					{
						XFont pieceFont = piece.Value == null ? font : GetFont(piece.Value, piece.Key);
						XBrush pieceBrush = piece.Value == null || piece.Value.Brush == null ? brush ?? XBrushes.Black : ToXBrush(piece.Value.Brush, rect);
						double width = g.MeasureString(piece.Key, pieceFont).Width;
						double top = y + Ascent(lineFont) - Ascent(pieceFont);
						g.DrawString(piece.Key, pieceFont, pieceBrush, new XRect(x, top, width + 1, lineHeight), XStringFormats.TopLeft);
						x += width;
					}
				}
				// A linked text on the line becomes a link to its address, or to a target inside the document ("#" and its name, or a local link).
				foreach (KeyValuePair<string, Hyperlink> link in text.Links)
				{
					int at = link.Key.Length > 0 && link.Value.Url != null ? line.IndexOf(link.Key, StringComparison.Ordinal) : -1;
					if (at < 0 || g.PdfPage == null)
						continue;
					double left = start + (at > 0 ? MeasurePieces(g, line.Substring(0, at), lineStart, text, font) : 0);
					double pageHeight = g.PdfPage.Height.Point;
					PdfRectangle area = new PdfRectangle(new XPoint(left, pageHeight - y - lineHeight), new XPoint(left + MeasurePieces(g, link.Key, lineStart + at, text, font), pageHeight - y));
					if (link.Value.Local || link.Value.Url.StartsWith("#"))
						g.PdfPage.AddDocumentLink(area, link.Value.Url.TrimStart('#'));
					else
						g.PdfPage.AddWebLink(area, link.Value.Url);
				}
				y += lineHeight;
				lineStart += line.Length;
			}
			g.Restore(state);
		}
	}
}
