/*
 * Builds the legend primitives for icon-style charts and adds them to a SceneGraph. FillSceneGraph
 * first hands series collections to the composite legend. Otherwise it picks one layout from the
 * color model or the chart layer type: a gradient, a wrapping list of series symbols for scatter
 * and polar charts, a list of row symbols for 3D point charts, or a shrinking stack of bubbles
 * labelled with the size range for bubble charts. Each layout works inside GetInnerDrawRect and
 * returns early when that rectangle is empty. Colors come from ChartColorModel by index, and
 * labels are formatted by writing ITEM_LABEL and ITEM_NUMBER into the shared ChartCore.Environment
 * before running the legend FormatString.
 */
#region Using directives

using System;
using System.Text;
using System.Drawing;

using Infragistics.UltraChart.Core.Primitives;
using Infragistics.UltraChart.Core.Util;
using Infragistics.Win.UltraWinChart;
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Core.ColorModel;
using Infragistics.UltraChart.Data;
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.UltraChart.Core.Axis;

#endregion

namespace Infragistics.UltraChart.Core.Layers {
	/// <summary>
	/// BASIC LEGEND ====================================================================================================================
	/// </summary>
	public class IconLegendLayer : LegendLayer {
		/// <summary>
		/// constructor
		/// </summary>
		/// <param name="component">the parent chart component</param>
		/// <param name="core">the parent chart core</param>
		public IconLegendLayer(IChartComponent component, ChartCore core) : base(component, core) {

		} // constructor


		/// <summary>
		/// draws the entire Legend region including title
		/// </summary>
		/// <param name="scene">the SceneGraph containing the Layers generating primitives</param>
		public override void FillSceneGraph(SceneGraph scene) {
			// A SeriesCollection source goes to the composite legend, and nothing below runs, not
			// even the base fill.
			SeriesCollection sCollection = data as SeriesCollection;
			LegendAppearance appearance = GetAppearance() as LegendAppearance;
			if (sCollection != null) {
				this.RedirectToCompositeLegend(appearance, sCollection, scene);
				return;
			}

			// The base fill runs before the null checks, so it contributes even when there is no
			// chart, color model or data.
			base.FillSceneGraph(scene);
			if (chart == null || ChartColorModel == null || data == null)
				return;

			// The color-model test comes first, so a data-value linear model draws a gradient
			// whatever the layer type. HeatMap and Heatmap3D pass true to the same method, and any
			// other layer adds nothing beyond the base fill.
			if (ChartColorModel is DataValueLinearColorModel)
				this.FillSceneGraphLinearGradient(scene, false);
			else if (this.chart is ScatterLayer || this.chart is PolarLayer)
				this.FillSceneGraphScatter(scene);
			else if (this.chart is Point3DLayer)
				this.FillSceneGraphScatter3D(scene);
			else if (this.chart is BubbleLayer)
				this.FillSceneGraphBubble(scene);
			else if (this.chart is HeatMapLayer)
				this.FillSceneGraphLinearGradient(scene, true);
			else if (this.chart is Heatmap3DLayer) {
				this.FillSceneGraphLinearGradient(scene, true);
			}
		}

		/// <summary>
		/// FillSceneGraphScatter
		/// </summary>
		/// <param name="scene"></param>
		protected void FillSceneGraphScatter(SceneGraph scene) {
			// Entries run top to bottom and wrap into a new column when the next row would pass
			// the bottom of the inner rectangle. When even a new column would not fit, a more
			// indicator is drawn and the loop stops.
			ScatterLayer ssgl = (ScatterLayer)this.chart;
			ScatterChartAppearance ca = (ScatterChartAppearance)ssgl.GetAppearance();
			LegendAppearance sga = (LegendAppearance)GetAppearance();
			// This is the column number stamped on each primitive. Demo data uses 1, a filtered
			// source maps ColumnX to its filtered position, and a column the filter dropped (-1)
			// falls back to 0.
			int col = ca.ColumnX;
			if (data is ChartDemoData)
				col = 1;
			else if (data is IChartDataFilter)
				if ((col = ((IChartDataFilter)data).GetFilteredColumnNumber(ca.ColumnX)) == -1)
					col = 0;
			SymbolIcon icon;
			SymbolIconSize iSize = ca.IconSize;
			int SC = ssgl.GetSeriesCount();
			int totalItemsToDraw = SC;

			EmptyAppearance emptyAppearance = this.ChartComponent.GetChartAppearance(
				ChartAppearanceTypes.Empty) as EmptyAppearance;
			// An extra entry is reserved only when the layer reports empty values and the empty
			// appearance exists with EnablePoint and ShowInLegend on. The reservation only affects
			// the auto icon size and the label width measured below.
			bool showEmptyPointEntryInLegend = chart.HasEmptyValues &&
				emptyAppearance != null &&
				emptyAppearance.EnablePoint &&
				emptyAppearance.ShowInLegend;
			if (showEmptyPointEntryInLegend) {
				totalItemsToDraw += 1;
			}

			if (SC <= 0)
				return;

			// The auto size counts the reserved empty entry: 1 to 4 entries give Large, 5 to 9
			// Medium, and 10 or more Small.
			if (iSize == SymbolIconSize.Auto)
				if (totalItemsToDraw < 5)
					iSize = SymbolIconSize.Large;
				else if (totalItemsToDraw < 10)
					iSize = SymbolIconSize.Medium;
				else
					iSize = SymbolIconSize.Small;

			Rectangle r = GetInnerDrawRect();

			// check for invalid drawable region
			if (r.Width <= 0 || r.Height <= 0)
				return;

			int isize = (int)iSize;

			// Row height comes from the legend font. station is the pixel height of a sample
			// string; it is reused as the icon width isize and then grown by half to give the row
			// pitch.
			SizeF sbounds = Platform.GetStringSizePixels("Test String", sga.Font);
			SizeF m = Platform.GetStringSizePixels("T", sga.Font);
			int station = (int)sbounds.Height;

			string[] seriesLabels = (string[])ssgl.GetSeriesLabels();
			if (showEmptyPointEntryInLegend) {
				// append empty indicator text to series labels
				string[] augmentedLabels = new string[seriesLabels.Length + 1];
				seriesLabels.CopyTo(augmentedLabels, 0);
				augmentedLabels[augmentedLabels.Length - 1] = emptyAppearance.Text;
				seriesLabels = augmentedLabels;
			}

			// The average label width, measured over the labels including the empty entry, is the
			// column width used when entries wrap.
			int indent = Platform.GetStringArrayAverageSizePixels(seriesLabels, sga.Font, 80);

			// account for additional size up of icons
			isize = station;
			int s3h = isize;

			// Example: a 12 px text height gives isize and s3h of 12, a row pitch of 18 and iShift
			// of 36. In a 100 px tall rectangle, rows start at 0, 18, 36, 54 and 72, and the sixth
			// entry (18*5+18 = 108 > 100) opens a new column.
			station += station / 2;

			int iShift = isize * 3;
			int dx = 0;
			int drop = 0;

			// a single column of entries may use the full width
			if (station * SC <= r.Height || r.Height < station)
				indent = r.Width - isize;

			int xscale = 1;
			string more;

			// A null or empty MoreIndicatorText falls back to a resource string.
			if (sga.MoreIndicatorText != null && sga.MoreIndicatorText.Length > 0)
				more = sga.MoreIndicatorText;
			else
				more = SR.GetString("SR_1027");

			for (int i = 0; i < SC; i++) {
				// Wrapping moves right by one column width, the icon width and the 3*isize gap.
				// The overflow test checks that a full column width still fits from the new
				// offset.
				if (station * drop + station > r.Height) {
					dx += indent + isize + iShift;
					if (dx + indent > r.Width) {
						// draw more indicator
						Font moreFont = LegendLayer.MORE_FONT_DEFAULT;
						SizeF sz = Platform.GetStringSizePixels(more, moreFont);

						// The more indicator is placed at the bottom-right corner from its
						// measured size, set 5 pixels lower than a fit flush with the bottom.
						Text txt = new Text(new Point(
							r.Right - (int)sz.Width,
							r.Bottom - (int)sz.Height + 5), more);
						txt.GetLabelStyle().Font = moreFont;
						txt.Path = this.Path;
						scene.Add(txt);

						break;
					}
					drop = 0;
				}

				// Character icons draw the series character as text in the configured font. A
				// Transparent series color is replaced by opaque black for the fill, stroke and
				// font color.
				if (ca.Icon == SymbolIcon.Character) {
					char ch = ssgl.GetSeriesCharacter(i, ca.Character);
					Text ct = new Text(new Point(r.X + dx, r.Y + (station * drop)), ch.ToString());
					Font cf = new Font(ca.CharacterFont.FontFamily, ca.CharacterFont.SizeInPoints, ca.CharacterFont.Style);
					ct.GetLabelStyle().Font = cf;
					// xscale is 1, so series i takes color index i.
					Color cc = ChartColorModel.getFillColor(i * xscale, 0, 0.0);
					ct.PE.Fill = cc;
					ct.PE.FillOpacity = cc.A;
					if (cc == Color.Transparent) {
						ct.PE.FillOpacity = 255;
						ct.PE.Fill = ct.PE.Stroke = ct.GetLabelStyle().FontColor = Color.Black;
					} else {
						ct.GetLabelStyle().FontColor = cc;
					}
					ct.GetLabelStyle().VerticalAlign = StringAlignment.Near;
					ct.GetLabelStyle().HorizontalAlign = StringAlignment.Near;
					ct.Row = i;
					ct.Column = col;
					ct.Path = this.Path;
					ct.Caps = PCaps.Skin;
					ct.Layer = this;
					scene.Add(ct);
				} else {
					icon = ssgl.GetSeriesSymbolIcon(i, ca);

					Primitive symbol;
					int sy = r.Y + (station * drop) + s3h / 2;
					// With no symbol but connected lines, a horizontal line one icon wide stands
					// in for the marker, at half the icon height (s3h / 2) below the row top.
					if (icon == SymbolIcon.None && ca.ConnectWithLines) {
						int sx1 = r.X + dx;
						int sx2 = sx1 + isize;
						LineStyle ls = new LineStyle();
						ls.DrawStyle = ca.LineAppearance.DrawStyle;
						symbol = new Line(
							new Point(sx1, sy),
							new Point(sx2, sy),
							ls);
					} else {
						int sx = r.X + dx + isize / 2;
						symbol = new Symbol(
							new Point(sx, sy),
							icon,
							iSize);
					}

					// The stroke is the series color darkened by 0.2, or opaque black when the
					// color is Transparent. The fill copies the stroke only when the color's alpha
					// is nonzero; otherwise the fill stays at the primitive's default.
					Color c = ChartColorModel.getFillColor(i * xscale, 0, 0.0);
					if (c == Color.Transparent) {
						symbol.PE.Stroke = Color.Black;
						symbol.PE.StrokeOpacity = 255;
					} else {
						Color c2 = MiscFunctions.DarkenColor(c, 0.2);
						symbol.PE.Stroke = c2;
						symbol.PE.StrokeOpacity = c2.A;
					}
					if (c.A != 0) {
						symbol.PE.Fill = symbol.PE.Stroke;
						symbol.PE.FillOpacity = symbol.PE.StrokeOpacity;
					}

					symbol.Row = i;
					symbol.Column = col;
					symbol.Caps = PCaps.Skin;
					symbol.Path = this.Path;
					symbol.Layer = this;
					scene.Add(symbol);
				}

				// Both environment keys are overwritten for every entry, so after the loop they
				// hold the values of the last series drawn.
				this.ChartCore.Environment["ITEM_LABEL"] = ssgl.GetSeriesLabel(i);
				this.ChartCore.Environment["ITEM_NUMBER"] = i;
				string formattedLabel = LabelFormatter.replaceKeywords(this.ChartCore.Environment, sga.FormatString);

				// The label starts just right of the icon on the same row top. Its width is the
				// rectangle width less one "T" width, not the space left in the column.
				Text lb = new Text(
					new Rectangle(
					r.X + dx + isize,
					r.Y + (station * drop),
					r.Width - (int)m.Width,
					r.Height),
					formattedLabel,
					new LabelStyle());

				lb.labelStyle = new LabelStyle();
				lb.labelStyle.Font = sga.Font;
				lb.labelStyle.FontColor = sga.FontColor;
				lb.labelStyle.HorizontalAlign = System.Drawing.StringAlignment.Near;
				lb.labelStyle.VerticalAlign = System.Drawing.StringAlignment.Near;
				lb.Path = this.Path;
				scene.Add(lb);

				drop++;
			}

			// The empty entry is drawn at the current dx and drop, so it follows the last series
			// drawn. This test reads EmptyValues, while the earlier reservation read
			// HasEmptyValues.
			if (
				emptyAppearance != null &&
				emptyAppearance.EnablePoint &&
				emptyAppearance.ShowInLegend &&
				chart.EmptyValues) {
				this.AddEmptyIndicator(scene, emptyAppearance, r, dx, isize, s3h, station, indent, drop);
			}
		}

		/// <summary>
		/// FillSceneGraphScatter3D
		/// </summary>
		/// <param name="scene"></param>
		protected void FillSceneGraphScatter3D(SceneGraph scene) {
			// There is one entry per data row, in a single column with no wrapping and no more
			// indicator.
			int RC = data.GetRowCount();
			PointChart3DAppearance ca = (PointChart3DAppearance)((Point3DLayer)chart).GetAppearance();
			LegendAppearance sga = (LegendAppearance)GetAppearance();
			// 3D icons map to flat ones (cube to square, pyramid to triangle, sphere to circle and
			// so on); any other value keeps Square.
			SymbolIcon icon = SymbolIcon.Square;
			if (ca.Icon == SymbolIcon3D.Cube)
				icon = SymbolIcon.Square;
			else if (ca.Icon == SymbolIcon3D.Diamond)
				icon = SymbolIcon.Diamond;
			else if (ca.Icon == SymbolIcon3D.Pyramid)
				icon = SymbolIcon.Triangle;
			else if (ca.Icon == SymbolIcon3D.PyramidDown)
				icon = SymbolIcon.UpsideDownTriangle;
			else if (ca.Icon == SymbolIcon3D.Sphere)
				icon = SymbolIcon.Circle;

			Rectangle r = GetInnerDrawRect();

			if (r.Width <= 0 || r.Height <= 0)
				return;

			SizeF sbounds = Platform.GetStringSizePixels("Test String", sga.Font);
			int station = (int)(sbounds.Height / 2.0f);

			for (int i = 0; i < RC; i++) {
				Primitive symbol;
				// Example: a 14 px text height gives station 7. Row i then starts at r.Y + 21*i,
				// its symbol center sits 7 pixels lower at x = r.X + 6, and its label starts at
				// r.X + 12.
				int sy = r.Y + (station * 3 * i) + station;
				int sx = r.X + 6;
				symbol = new Symbol(new Point(sx, sy), icon, SymbolIconSize.Medium);

				// The fill copies the darkened stroke before the stroke is forced to opaque black
				// below, which gives a colored fill with a black outline. Moving the black
				// assignment earlier would turn the fill black too.
				Color c = ChartColorModel.getFillColor(i, 0, 0.0);
				if (c == Color.Transparent) {
					symbol.PE.Stroke = Color.Black;
					symbol.PE.StrokeOpacity = 255;
				} else {
					Color c2 = MiscFunctions.DarkenColor(c, 0.2);
					symbol.PE.Stroke = c2;
					symbol.PE.StrokeOpacity = c2.A;
				}
				if (c.A != 0) {
					symbol.PE.Fill = symbol.PE.Stroke;
					symbol.PE.FillOpacity = symbol.PE.StrokeOpacity;
				}
				symbol.PE.Stroke = Color.Black;
				symbol.PE.StrokeOpacity = 255;

				symbol.Row = i;
				symbol.Column = 0;
				symbol.Caps = PCaps.Skin;
				symbol.Path = this.Path;
				symbol.Layer = this;
				scene.Add(symbol);

				this.ChartCore.Environment["ITEM_LABEL"] = data.GetRowLabel(i);
				this.ChartCore.Environment["ITEM_NUMBER"] = i;
				string formattedLabel = LabelFormatter.replaceKeywords(this.ChartCore.Environment, sga.FormatString);

				Text lb = new Text(
					new Rectangle(
					r.X + 12,
					r.Y + (station * 3 * i),
					r.Width - 10,
					r.Height),
					formattedLabel,
					new LabelStyle());

				lb.labelStyle = new LabelStyle();
				lb.labelStyle.Font = sga.Font;
				lb.labelStyle.FontColor = sga.FontColor;
				lb.labelStyle.HorizontalAlign = StringAlignment.Near;
				lb.labelStyle.VerticalAlign = StringAlignment.Near;
				lb.Path = this.Path;
				scene.Add(lb);
			}
		}

		/// <summary>
		/// FillSceneGraphBubble
		/// </summary>
		/// <param name="scene"></param>
		protected void FillSceneGraphBubble(SceneGraph scene) {
			// This legend shows a size scale rather than entries: a stack of shrinking shapes, the
			// min and max of the size range as text, and an arrow from min to max. Left and Right
			// locations stack the shapes vertically; all other locations stack them horizontally.
			BubbleChartAppearance ca = (BubbleChartAppearance)((BubbleLayer)chart).GetAppearance();
			LegendAppearance sga = (LegendAppearance)GetAppearance();

			Rectangle r = GetInnerDrawRect();

			if (r.Width <= 0 || r.Height <= 0)
				return;

			PrimitiveShape bubble;
			LabelStyle ss = new LabelStyle();
			ss.FontColor = sga.FontColor;
			ss.Font = sga.Font;

			int csx = ca.ColumnX;
			int csy = ca.ColumnY;
			int csz = ca.ColumnZ;

			// verify that we are not getting a filter which would offset our column values.
			if (GetData() is ChartDemoData) {
				csx = 0;	// x column
				csy = 1;	// y column
				csz = 2;	// z column
			} else if (data is IChartDataFilter) {
				IChartDataFilter filter = (IChartDataFilter)data;
				csx = filter.GetFilteredColumnNumber(csx);
				csy = filter.GetFilteredColumnNumber(csy);
				csz = filter.GetFilteredColumnNumber(csz);
				if (csx == -1 || csy == -1 || csz == -1) {
					csx = 0;	// x column
					csy = 1;	// y column
					csz = 2;	// z column
				}
			}

			double min, max;

			// The Y2 axis bounds are used when both are doubles; otherwise the raw min and max of
			// the size column are used.
			IAdvanceAxis zAxis = chart.Grid["Y2"] as IAdvanceAxis;
			if (zAxis != null && zAxis.Minimum is double && zAxis.Maximum is double) {
				min = (double)zAxis.Minimum;
				max = (double)zAxis.Maximum;
			} else {
				// get SIZE column min and max
				min = data.GetDataMinColumn(csz);
				max = data.GetDataMaxColumn(csz);
			}

			string sMin;
			string sMax;
			float size;
			int bubbleSize;
			int bufferSize;
			double shrinkage = 0.2;
			int textIndent;
			int indent;

			if (sga.Location == LegendLocation.Left || sga.Location == LegendLocation.Right) {

				sMin = ((double)min).ToString("0.00");
				sMax = ((double)max).ToString("0.00");

				SizeF szMin = Platform.GetLabelSizePixels(sMin, ss);
				SizeF szMax = Platform.GetLabelSizePixels(sMax, ss);

				size = szMin.Width > szMax.Width ? szMin.Width : szMax.Width;

				// The bubble size is half the width left after two bounds buffers and the wider of
				// the two "0.00" labels. bufferSize keeps this starting value for placing the
				// labels later.
				bubbleSize = (int)((r.Width - (2 * boundsBuffer + size)) / 2);
				bufferSize = bubbleSize;

				shrinkage = 0.2;

				textIndent = boundsBuffer;

				indent = (int)(r.Right - boundsBuffer - size - bubbleSize);

				Point start = new Point(
					indent,
					r.Bottom - bubbleSize - boundsBuffer);

				Point end = new Point(start.X, start.Y);

				EmptyAppearance emptyAppearance = (EmptyAppearance)this.ChartComponent.GetChartAppearance(
					ChartAppearanceTypes.Empty);

				// The empty indicator appears when either PE or LineStyle is enabled. It is a
				// half-size shape at the left of the bottom row with its text beside it, and the
				// stack's start and end move up by twice the bubble size to make room for it.
				if (chart.HasEmptyValues &&
					emptyAppearance != null &&
					emptyAppearance.ShowInLegend &&
					(emptyAppearance.EnablePE || emptyAppearance.EnableLineStyle)) {
					// draw empty indicator.
					Point bubbleCenter = new Point(r.X + (boundsBuffer / 2) + (bubbleSize / 2), start.Y);
					start.Y = start.Y - (bubbleSize * 2);
					end.Y = end.Y - (bubbleSize * 2);

					PrimitiveShape bubbleEmptyIndicator = BubbleLayer.GetShape(ca.BubbleShape, bubbleSize / 2, bubbleCenter);
					if (emptyAppearance.EnablePE) {
						bubbleEmptyIndicator.PE = emptyAppearance.PE;
					}
					if (emptyAppearance.EnableLineStyle) {
						bubbleEmptyIndicator.lineStyle = emptyAppearance.LineStyle;
					}
					scene.Add(bubbleEmptyIndicator);

					int width = r.Width - bubbleSize - (boundsBuffer / 2);
					Text emptyIndicator = new Text(new Rectangle(
						bubbleCenter.X + (bubbleSize / 2) + (boundsBuffer / 2),
						bubbleCenter.Y - bubbleSize, width, bubbleSize * 2), emptyAppearance.Text, ss);

					scene.Add(emptyIndicator);
				}

				// Each step moves up by the current size, cuts the size by 20 percent with
				// truncation, then moves up by the new size plus textIndent. Example: 20 becomes
				// 16, 13, 11, 9, 8, 7, 6, 5, 4. Below 5 the truncated cut is 0, so the size stops
				// shrinking and only the top bound ends the loop.
				while (start.Y > r.Y + bubbleSize + boundsBuffer) {
					bubble = BubbleLayer.GetShape(ca.BubbleShape, bubbleSize, start);

					// Every bubble uses color index 0.
					Color outline = ChartColorModel.getOutlineColor(0, 0, 0.0);
					Color fill = ChartColorModel.getFillColor(0, 0, 0.0);

					bubble.PE.Stroke = outline;
					bubble.PE.StrokeOpacity = outline.A;

					bubble.PE.Fill = fill;
					bubble.PE.FillOpacity = fill.A;

					bubble.Path = this.Path;
					bubble.Caps = PCaps.Skin;
					bubble.Row = bubble.Column = 0;
					scene.Add(bubble);

					start.Y -= bubbleSize;
					bubbleSize -= (int)(bubbleSize * shrinkage);
					start.Y -= bubbleSize;
					start.Y -= textIndent;

					if (bubbleSize < 2)
						break;
				}

				// After the loop, start has stepped past the last shape; adding back two sizes and
				// a buffer gives a point by the smallest bubble. That point then shifts right past
				// the stack by iconBuffer + bufferSize and halfway to the right edge. The min
				// label goes there, and the max label goes at end, which keeps the original bottom
				// Y on the same X.
				Point center = new Point(start.X, start.Y + bubbleSize + bubbleSize + boundsBuffer);
				ss.HorizontalAlign = StringAlignment.Center;
				ss.VerticalAlign = StringAlignment.Center;
				center.X += iconBuffer + bufferSize;
				center.X += ((r.Right - center.X) / 2);

				end.X = center.X;

				Text minText = new Text(center, sMin, ss);
				Text maxText = new Text(end, sMax, ss);

				maxText.Path = minText.Path = this.Path;

				scene.Add(minText);
				scene.Add(maxText);

				// Each arrow end is moved off its label by the height of a sample string, and the
				// arrow cap sits at the max end.
				SizeF indentSize = Platform.GetStringSizePixels("Top Label", ss.Font);

				LineStyle ls = new LineStyle();
				ls.EndStyle = LineCapStyle.ArrowAnchor;

				center.Y += (int)indentSize.Height + 2;
				end.Y -= (int)indentSize.Height - 2;

				Line connect = new Line(center, end, ls);
				connect.PE.StrokeWidth = 5;
				connect.Path = this.Path;

				scene.Add(connect);

			} else // top or bottom
			  {
				sMin = ((double)min).ToString("0.00");
				sMax = ((double)max).ToString("0.00");

				// In the horizontal layout, the size is half the height left after two bounds
				// buffers and iconBuffer, capped at half the usable width. Shapes start at the top
				// right and stack leftward, with a textIndent of five buffers.
				bubbleSize = (r.Height - boundsBuffer - boundsBuffer - iconBuffer) / 2;

				if (bubbleSize > (r.Width - boundsBuffer - boundsBuffer) / 2)
					bubbleSize = (r.Width - boundsBuffer - boundsBuffer) / 2;

				bufferSize = bubbleSize;

				shrinkage = 0.2;

				textIndent = boundsBuffer * 5;

				indent = r.Right - bubbleSize - boundsBuffer;

				Point start = new Point(
					r.Right - bubbleSize - boundsBuffer,
					r.Top + bubbleSize + boundsBuffer);

				Point end = new Point(start.X, start.Y);

				EmptyAppearance emptyAppearance = (EmptyAppearance)this.ChartComponent.GetChartAppearance(
					ChartAppearanceTypes.Empty);

				if (chart.HasEmptyValues &&
					emptyAppearance != null &&
					emptyAppearance.ShowInLegend &&
					(emptyAppearance.EnablePE || emptyAppearance.EnableLineStyle)) {

					// draw empty indicator
					start.X -= (r.Width / 4);
					end.X -= (r.Width / 4);
					// The indicator region spans from the right edge of the first bubble, after
					// the stack moves left by a quarter of the width, to r.Right. The half-size
					// shape is centered in that region near the top, with its text below.
					int width = r.Right - (start.X + bubbleSize);
					int left = r.Right - width;
					int centerX = left + (width / 2);

					Point bubbleCenter = new Point(centerX, r.Y + boundsBuffer + (bubbleSize / 2));

					PrimitiveShape bubbleEmptyIndicator = BubbleLayer.GetShape(ca.BubbleShape, bubbleSize / 2, bubbleCenter);
					if (emptyAppearance.EnablePE) {
						bubbleEmptyIndicator.PE = emptyAppearance.PE;
					}
					if (emptyAppearance.EnableLineStyle) {
						bubbleEmptyIndicator.lineStyle = emptyAppearance.LineStyle;
					}
					scene.Add(bubbleEmptyIndicator);

					int height = r.Height - bubbleSize - boundsBuffer;
					Text emptyIndicator = new Text(new System.Drawing.Rectangle(
						left, bubbleCenter.Y + (bubbleSize / 2), width, height), emptyAppearance.Text, ss);

					scene.Add(emptyIndicator);
				}

				// This is the same shrinking step as in the vertical layout, moving left instead
				// of up.
				while (start.X > r.X + bubbleSize + boundsBuffer) {
					bubble = BubbleLayer.GetShape(ca.BubbleShape, bubbleSize, start);

					Color outline = ChartColorModel.getOutlineColor(0, 0, 0.0);
					Color fill = ChartColorModel.getFillColor(0, 0, 0.0);

					bubble.PE.Stroke = outline;
					bubble.PE.StrokeOpacity = outline.A;

					bubble.PE.Fill = fill;
					bubble.PE.FillOpacity = fill.A;

					bubble.Path = this.Path;
					scene.Add(bubble);

					start.X -= bubbleSize;
					bubbleSize -= (int)(bubbleSize * shrinkage);
					start.X -= bubbleSize;
					start.X -= textIndent;

					if (bubbleSize < 2)
						break;
				}

				// Adding back two sizes, a buffer and textIndent gives the smallest bubble's x. Y
				// drops below the stack by iconBuffer + bufferSize and then halfway to the bottom,
				// and end shares that Y, so min sits on the left and max on the right of one row.
				Point center = new Point(start.X + bubbleSize + bubbleSize + boundsBuffer + textIndent, start.Y);
				ss.HorizontalAlign = StringAlignment.Center;
				ss.VerticalAlign = StringAlignment.Center;
				center.Y += iconBuffer + bufferSize;
				center.Y += ((r.Bottom - center.Y) / 2);

				end.Y = center.Y;

				Text minText = new Text(center, sMin, ss);
				Text maxText = new Text(end, sMax, ss);

				maxText.Path = minText.Path = this.Path;

				scene.Add(minText);
				scene.Add(maxText);

				LineStyle ls = new LineStyle();
				ls.EndStyle = LineCapStyle.ArrowAnchor;

				// The arrow ends are moved off the labels by the labels' measured widths before
				// the line is drawn toward max.
				SizeF labelSz = Platform.GetStringSizePixels(sMin, ss.Font);
				center.X += ((int)labelSz.Width + 2);
				labelSz = Platform.GetStringSizePixels(sMax, ss.Font);
				end.X -= ((int)labelSz.Width - 2);

				Line connect = new Line(center, end, ls);
				connect.PE.StrokeWidth = 5;
				connect.Path = this.Path;

				scene.Add(connect);
			}
		}
	} // class IconLegendLayer
} // namespace Infragistics.UltraChart.Core.Layers
