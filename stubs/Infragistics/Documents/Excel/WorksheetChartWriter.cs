// Stand-in for the vendor control library (not its code): writes a worksheet's charts into a saved workbook with the Open XML SDK (ClosedXML writes no charts).
using DocumentFormat.OpenXml;
using DocumentFormat.OpenXml.Packaging;
using Infragistics.Documents.Excel.Charts;
using A = DocumentFormat.OpenXml.Drawing;
using C = DocumentFormat.OpenXml.Drawing.Charts;
using S = DocumentFormat.OpenXml.Spreadsheet;
using Xdr = DocumentFormat.OpenXml.Drawing.Spreadsheet;

namespace Infragistics.Documents.Excel
{
	/// <summary>
	/// Each chart becomes a chart part in the worksheet's drawing, anchored between its two cells: its kind, its title and
	/// one series for each row (SeriesInRows) or column of its source range past the first, which names the categories;
	/// each series' first cell names it.
	/// </summary>
	internal static class WorksheetChartWriter
	{
		public static void Write(WorksheetPart part, Worksheet worksheet)
		{
			DrawingsPart drawings = null;
			foreach (WorksheetShape shape in worksheet.Shapes)
			{
				WorksheetChart chart = shape as WorksheetChart;
				if (chart == null || chart.SourceData == null)
					continue;
				if (drawings == null)
				{
					drawings = part.AddNewPart<DrawingsPart>();
					drawings.WorksheetDrawing = new Xdr.WorksheetDrawing();
					S.Drawing drawing = new S.Drawing { Id = part.GetIdOfPart(drawings) };
					// The drawing goes before the elements the schema puts after it.
					OpenXmlElement next = null;
					foreach (OpenXmlElement element in part.Worksheet.ChildElements)
						if (next == null && (element is S.LegacyDrawing || element is S.LegacyDrawingHeaderFooter || element is S.Picture || element is S.OleObjects
							|| element is S.Controls || element is S.WebPublishItems || element is S.TableParts || element is S.WorksheetExtensionList))
							next = element;
					if (next != null)
						part.Worksheet.InsertBefore(drawing, next);
					else
						part.Worksheet.Append(drawing);
				}
				ChartPart chartPart = drawings.AddNewPart<ChartPart>();
				chartPart.ChartSpace = new C.ChartSpace(ChartElement(chart, worksheet));
				uint id = (uint)drawings.WorksheetDrawing.ChildElements.Count + 2;
				drawings.WorksheetDrawing.Append(new Xdr.TwoCellAnchor(
					Marker(new Xdr.FromMarker(), chart.TopLeftCornerCell, chart.TopLeftCornerPosition, worksheet),
					Marker(new Xdr.ToMarker(), chart.BottomRightCornerCell, chart.BottomRightCornerPosition, worksheet),
					new Xdr.GraphicFrame(
						new Xdr.NonVisualGraphicFrameProperties(new Xdr.NonVisualDrawingProperties { Id = id, Name = "Chart " + (id - 1) }, new Xdr.NonVisualGraphicFrameDrawingProperties()),
						new Xdr.Transform(new A.Offset { X = 0, Y = 0 }, new A.Extents { Cx = 0, Cy = 0 }),
						new A.Graphic(new A.GraphicData(new C.ChartReference { Id = drawings.GetIdOfPart(chartPart) }) { Uri = "http://schemas.openxmlformats.org/drawingml/2006/chart" }))
					{ Macro = string.Empty },
					new Xdr.ClientData()));
			}
			if (drawings != null)
				drawings.WorksheetDrawing.Save();
		}

		/// <summary>The corner's cell and its offset in it (given in hundredths of the cell), in EMU: 9525 a pixel, 12700 a point.</summary>
		private static T Marker<T>(T marker, WorksheetCell cell, System.Drawing.PointF position, Worksheet worksheet) where T : Xdr.MarkerType
		{
			// Every column is taken at the worksheet's default width, or 64 pixels when none is
			// set, so a corner in a column of another width lands off; Infragistics places a
			// chart's corners by each column's own width.
			double columnPixels = worksheet.DefaultColumnWidth > 0 ? worksheet.DefaultColumnWidth / 256 * 7 + 5 : 64;
			int height = worksheet.Rows[cell.RowIndex].Height;
			double rowPoints = height >= 0 ? height / 20.0 : 15;
			marker.Append(new Xdr.ColumnId(cell.ColumnIndex.ToString()), new Xdr.ColumnOffset(((long)(position.X / 100 * columnPixels * 9525)).ToString()),
				new Xdr.RowId(cell.RowIndex.ToString()), new Xdr.RowOffset(((long)(position.Y / 100 * rowPoints * 12700)).ToString()));
			return marker;
		}

		private static C.Chart ChartElement(WorksheetChart chart, Worksheet worksheet)
		{
			// Only Line, Area and Pie keep their kind here: any other chart type is written as a
			// clustered column chart in this stub, unlike Infragistics, which writes each chart
			// type it supports as set.
			OpenXmlCompositeElement plot = chart.ChartType == ChartType.Line ? new C.LineChart(new C.Grouping { Val = C.GroupingValues.Standard }, new C.VaryColors { Val = false })
				: chart.ChartType == ChartType.Area ? new C.AreaChart(new C.Grouping { Val = C.GroupingValues.Standard }, new C.VaryColors { Val = false })
				: chart.ChartType == ChartType.Pie ? new C.PieChart(new C.VaryColors { Val = true })
				: (OpenXmlCompositeElement)new C.BarChart(new C.BarDirection { Val = C.BarDirectionValues.Column }, new C.BarGrouping { Val = C.BarGroupingValues.Clustered }, new C.VaryColors { Val = false });
			WorksheetRegion source = worksheet.GetRegion(chart.SourceData);
			string sheet = "'" + worksheet.Name.Replace("'", "''") + "'!";
			int count = chart.SeriesInRows ? source.LastRow - source.FirstRow : source.LastColumn - source.FirstColumn;
			for (int i = 0; i < count; i++)
			{
				OpenXmlCompositeElement series = chart.ChartType == ChartType.Line ? new C.LineChartSeries() : chart.ChartType == ChartType.Area ? new C.AreaChartSeries()
					: chart.ChartType == ChartType.Pie ? new C.PieChartSeries() : (OpenXmlCompositeElement)new C.BarChartSeries();
				string name, categories, values;
				if (chart.SeriesInRows)
				{
					int row = source.FirstRow + 1 + i;
					name = Range(row, source.FirstColumn, row, source.FirstColumn);
					categories = Range(source.FirstRow, source.FirstColumn + 1, source.FirstRow, source.LastColumn);
					values = Range(row, source.FirstColumn + 1, row, source.LastColumn);
				}
				else
				{
					int column = source.FirstColumn + 1 + i;
					name = Range(source.FirstRow, column, source.FirstRow, column);
					categories = Range(source.FirstRow + 1, source.FirstColumn, source.LastRow, source.FirstColumn);
					values = Range(source.FirstRow + 1, column, source.LastRow, column);
				}
				series.Append(new C.Index { Val = (uint)i }, new C.Order { Val = (uint)i },
					new C.SeriesText(new C.StringReference(new C.Formula(sheet + name))),
					new C.CategoryAxisData(new C.StringReference(new C.Formula(sheet + categories))),
					new C.Values(new C.NumberReference(new C.Formula(sheet + values))));
				plot.Append(series);
			}
			C.PlotArea area = new C.PlotArea(new C.Layout(), plot);
			if (chart.ChartType == ChartType.Line)
				plot.Append(new C.ShowMarker { Val = true });
			if (chart.ChartType == ChartType.ColumnClustered)
				plot.Append(new C.GapWidth { Val = 150 });
			if (chart.ChartType != ChartType.Pie)
			{
				plot.Append(new C.AxisId { Val = 1 }, new C.AxisId { Val = 2 });
				area.Append(new C.CategoryAxis(new C.AxisId { Val = 1 }, new C.Scaling(new C.Orientation { Val = C.OrientationValues.MinMax }), new C.Delete { Val = false },
						new C.AxisPosition { Val = C.AxisPositionValues.Bottom }, new C.CrossingAxis { Val = 2 }, new C.Crosses { Val = C.CrossesValues.AutoZero }),
					new C.ValueAxis(new C.AxisId { Val = 2 }, new C.Scaling(new C.Orientation { Val = C.OrientationValues.MinMax }), new C.Delete { Val = false },
						new C.AxisPosition { Val = C.AxisPositionValues.Left }, new C.MajorGridlines(), new C.CrossingAxis { Val = 1 }, new C.Crosses { Val = C.CrossesValues.AutoZero }));
			}
			else
				plot.Append(new C.FirstSliceAngle { Val = 0 });
			C.Chart element = new C.Chart();
			// Only the title's plain text is written and its formatting is dropped, unlike
			// Infragistics, which keeps a formatted title's runs.
			string title = chart.ChartTitle != null && chart.ChartTitle.Text != null ? chart.ChartTitle.Text.UnformattedString : null;
			if (title != null)
				element.Append(new C.Title(new C.ChartText(new C.RichText(new A.BodyProperties(), new A.ListStyle(), new A.Paragraph(new A.Run(new A.Text(title))))), new C.Overlay { Val = false }));
			element.Append(new C.AutoTitleDeleted { Val = title == null }, area,
				new C.Legend(new C.LegendPosition { Val = C.LegendPositionValues.Right }, new C.Overlay { Val = false }), new C.PlotVisibleOnly { Val = true });
			return element;
		}

		/// <summary>An absolute A1 range of zero-based rows and columns.</summary>
		private static string Range(int firstRow, int firstColumn, int lastRow, int lastColumn)
		{
			return "$" + WorksheetRegion.ColumnName(firstColumn) + "$" + (firstRow + 1) + ":$" + WorksheetRegion.ColumnName(lastColumn) + "$" + (lastRow + 1);
		}
	}
}
