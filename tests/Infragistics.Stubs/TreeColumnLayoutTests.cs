/*
 * Builds node columns in a column set with fixed layout info (origin 2,1, span 4 by 3, label span
 * 1, weight 0.5). It checks how a HeaderLayoutItem for the label and the column's CellLayoutItem
 * divide that span for each label style and position. The rest measures through column.Metrics:
 * header sizes from text, padding and sort indicator, the cached default header size, cell height
 * from line height, and wrapped text. Columns without a tree are checked to measure to empty or
 * seeded sizes.
 */
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.Layout;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 318_InfragisticsWinUltraWinTree: where a node column's label and cell go in the grid-bag
	// layout, and the measured header and cell sizes of a column.
	public class TreeColumnLayoutTests
	{
		private static UltraTreeNodeColumn Column(NodeLayoutLabelStyle style, NodeLayoutLabelPosition position)
		{
			// The tree as Control supplies the font that text is measured with; the loose columns
			// further down have none and measure to empty sizes.
			UltraTreeColumnSet columnSet = new UltraTreeColumnSet { LabelStyle = style, Control = new UltraTree() };
			UltraTreeNodeColumn column = columnSet.Columns.Add("Name");
			column.LabelPosition = position;
			column.LayoutInfo.OriginX = 2;
			column.LayoutInfo.OriginY = 1;
			column.LayoutInfo.SpanX = 4;
			column.LayoutInfo.SpanY = 3;
			column.LayoutInfo.LabelSpan = 1;
			column.LayoutInfo.WeightX = 0.5f;
			return column;
		}

		[Fact]
		public void ALabelOnTheRightTakesTheLastColumnsOfTheSpanAndTheCellTheRest()
		{
			UltraTreeNodeColumn column = Column(NodeLayoutLabelStyle.WithCellData, NodeLayoutLabelPosition.Right);
			IGridBagConstraint label = new HeaderLayoutItem(column);
			IGridBagConstraint cell = column.CellLayoutItem;

			// A one-wide label on the right takes the last column of the span, 2 + 4 - 1 = 5, at
			// full height 3 and with no stretch; the cell keeps columns 2 to 4 and the 0.5 weight.
			Assert.Equal(5, label.OriginX);
			Assert.Equal(1, label.SpanX);
			Assert.Equal(3, label.SpanY);
			Assert.Equal(0f, label.WeightX);
			Assert.Equal(2, cell.OriginX);
			Assert.Equal(3, cell.SpanX);
			Assert.Equal(0.5f, cell.WeightX);
		}

		[Fact]
		public void ALabelOnTopPushesTheCellDown()
		{
			UltraTreeNodeColumn column = Column(NodeLayoutLabelStyle.WithCellData, NodeLayoutLabelPosition.Top);
			IGridBagConstraint label = new HeaderLayoutItem(column);
			IGridBagConstraint cell = column.CellLayoutItem;

			// On top, the label takes row 1 across all 4 columns; the cell starts one row lower at
			// 2 with 3 - 1 = 2 rows.
			Assert.Equal(1, label.OriginY);
			Assert.Equal(1, label.SpanY);
			Assert.Equal(4, label.SpanX);
			Assert.Equal(2, cell.OriginY);
			Assert.Equal(2, cell.SpanY);
		}

		[Fact]
		public void SeparateLabelsSpanTheWholeColumnAndStretchLikeTheCell()
		{
			UltraTreeNodeColumn column = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.Left);
			IGridBagConstraint label = new HeaderLayoutItem(column);

			// A separate label ignores the label span and copies the column's origin, span and
			// weight, filling both ways with the label insets.
			Assert.Equal(2, label.OriginX);
			Assert.Equal(4, label.SpanX);
			Assert.Equal(0.5f, label.WeightX);
			Assert.Equal(FillType.Both, label.Fill);
			Assert.Equal(AnchorType.Center, label.Anchor);
			Assert.Same(column.LayoutInfo.LabelInsets, label.Insets);
		}

		[Fact]
		public void ACellIsHiddenWithoutAColumnSetOrWhenTheInlineLabelTakesItsSpan()
		{
			UltraTreeNodeColumn loose = new UltraTreeNodeColumn("Loose");
			UltraTreeNodeColumn covered = Column(NodeLayoutLabelStyle.WithCellData, NodeLayoutLabelPosition.Left);
			// A label span of 4 equals span X, so a left label leaves the cell no columns and the
			// cell is hidden.
			covered.ColumnSet.LabelPosition = NodeLayoutLabelPosition.Left;
			covered.LayoutInfo.LabelSpan = 4;
			UltraTreeNodeColumn labelOnly = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.LabelOnly);

			Assert.False(((ILayoutItem)loose.CellLayoutItem).IsVisible);
			Assert.False(((ILayoutItem)covered.CellLayoutItem).IsVisible);
			Assert.False(((ILayoutItem)labelOnly.CellLayoutItem).IsVisible);
			// A separate label leaves the cell its whole span, so this cell is visible.
			Assert.True(((ILayoutItem)Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.Left).CellLayoutItem).IsVisible);
		}

		[Fact]
		public void AMissingLabelOrCellKeepsAFlatSlotAsWideAsTheOtherOne()
		{
			UltraTreeNodeColumn noLabel = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.None);
			noLabel.LayoutInfo.PreferredCellSize = new Size(80, 20);
			UltraTreeNodeColumn labelOnly = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.LabelOnly);
			labelOnly.LayoutInfo.PreferredLabelSize = new Size(60, 18);

			// With no label, the header slot is hidden but keeps the cell's width 80 at height 0;
			// with a label only, the cell slot keeps the label's width 60 at height 0.
			Assert.Equal(new Size(80, 0), ((ILayoutItem)new HeaderLayoutItem(noLabel)).PreferredSize);
			Assert.False(((ILayoutItem)new HeaderLayoutItem(noLabel)).IsVisible);
			Assert.Equal(new Size(60, 0), ((ILayoutItem)labelOnly.CellLayoutItem).PreferredSize);
			Assert.Equal(new Size(60, 18), ((ILayoutItem)new HeaderLayoutItem(labelOnly)).PreferredSize);
		}

		[Fact]
		public void HeaderSizeIsTheTextWithPaddingAndRoomForTheSortIndicator()
		{
			UltraTreeNodeColumn column = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.Left);
			AppearanceData appData = new AppearanceData();
			Size text = column.Metrics.MeasureString("Name", ref appData, 0, false);
			HeaderMetrics metrics = column.Metrics.HeaderMetrics;

			// Padding adds 4 to each dimension of the measured text.
			Assert.Equal(new Size(text.Width + 4, text.Height + 4), metrics.GetHeaderSize(0));
			column.AllowSorting = DefaultableBoolean.True;
			// An 8 pixel arrow with 3 pixels of padding each side.
			Assert.Equal(text.Width + 18, metrics.GetHeaderSize(0).Width);
			// With 50 passed in, the header is 50 wide instead of the text + 18.
			Assert.Equal(50, metrics.GetHeaderSize(50).Width);
		}

		[Fact]
		public void ThemedHeadersUseLessPaddingAndTheButtonBorder()
		{
			UltraTreeNodeColumn column = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.Left);
			column.HeaderStyle = HeaderStyle.XPThemed;
			AppearanceData appData = new AppearanceData();
			Size text = column.Metrics.MeasureString("Name", ref appData, 0, false);

			// Padding drops to (1, 1), yet the total stays text + 4 each way, with the button
			// border making up the rest.
			Assert.Equal(new Size(1, 1), column.Metrics.HeaderMetrics.TextPadding);
			Assert.Equal(new Size(text.Width + 4, text.Height + 4), column.Metrics.HeaderMetrics.GetHeaderSize(0));
		}

		[Fact]
		public void DefaultHeaderSizeIsMeasuredAgainOnlyWhenTheTreesMetricsChange()
		{
			UltraTreeNodeColumn column = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.Left);
			HeaderMetrics metrics = column.Metrics.HeaderMetrics;
			Size first = metrics.DefaultHeaderSize;

			// DefaultHeaderSize is cached: a new caption alone leaves it unchanged until
			// DirtyHeaderTextSize is called, while changing the tree's font remeasures it.
			column.Text = "A much longer caption";
			Assert.Equal(first, metrics.DefaultHeaderSize);
			metrics.DirtyHeaderTextSize();
			Size longer = metrics.DefaultHeaderSize;
			Assert.True(longer.Width > first.Width);
			column.Control.Font = new Font(column.Control.Font.FontFamily, 12f);
			Assert.True(metrics.DefaultHeaderSize.Width > longer.Width);
		}

		[Fact]
		public void AColumnWithoutATreeKeepsTheSeededHeaderSizeAndMeasuresNoText()
		{
			UltraTreeNodeColumn loose = new UltraTreeNodeColumn("Loose");

			// Without a tree, the default header size keeps its 16 by 16 seed and text measures as
			// Size.Empty.
			Assert.Equal(new Size(16, 16), loose.Metrics.HeaderMetrics.DefaultHeaderSize);
			Assert.Equal(Size.Empty, loose.Metrics.HeaderMetrics.GetHeaderTextSize(0));
		}

		[Fact]
		public void AnEmptyHeaderTextIsMeasuredAsASampleSoTheHeaderShows()
		{
			UltraTreeNodeColumn column = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.Left);
			// With an empty key the header text is empty, yet a sample is measured so the width
			// stays above 0.
			column.Key = string.Empty;

			Assert.True(column.Metrics.HeaderMetrics.GetHeaderTextSize(0).Width > 0);
		}

		[Fact]
		public void CellHeightIsTheLineHeightWithPaddingAndBorder()
		{
			UltraTreeNodeColumn column = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.Left);
			AppearanceData appData = new AppearanceData();
			int line = column.Metrics.MeasureString("Wj", ref appData, 0, false).Height;

			// One line of "Wj" covers a capital and a descender; the cell adds 2 to it, and a
			// solid cell border adds 2 more, giving line + 4 at the larger font.
			Assert.Equal(line + 2, column.Metrics.CellMetrics.CellTextHeight);
			column.BorderStyleCell = UIElementBorderStyle.Solid;
			column.Control.Font = new Font(column.Control.Font.FontFamily, 14f);
			int biggerLine = column.Metrics.MeasureString("Wj", ref appData, 0, false).Height;
			Assert.Equal(biggerLine + 4, column.Metrics.CellMetrics.CellTextHeight);
		}

		[Fact]
		public void WrappedTextIsMeasuredWithinTheWidth()
		{
			UltraTreeNodeColumn column = Column(NodeLayoutLabelStyle.Separate, NodeLayoutLabelPosition.Left);
			AppearanceData appData = new AppearanceData();
			string text = "several words that need more than one line";

			// With wrap off, the text measures as one line wider than 60; with wrap on, it breaks
			// to fit 60 and grows taller.
			Size oneLine = column.Metrics.MeasureString(text, ref appData, 60, false);
			Size wrapped = column.Metrics.MeasureString(text, ref appData, 60, true);

			Assert.True(oneLine.Width > 60);
			Assert.True(wrapped.Width <= 60);
			Assert.True(wrapped.Height > oneLine.Height);
		}

		[Fact]
		public void MinimumColumnWidthIsTenPixelsAt96Dpi()
		{
			Assert.Equal(10, HeaderMetrics.GetMinimumColumnWidth(new UltraTree()));
			// A null tree is accepted and gives the same 10 pixels.
			Assert.Equal(10, HeaderMetrics.GetMinimumColumnWidth(null));
		}

		[Fact]
		public void AColumnWithoutATreeMeasuresTextWithoutThrowing()
		{
			AppearanceData appData = new AppearanceData();
			Assert.Equal(Size.Empty, new UltraTreeNodeColumn("Loose").Metrics.MeasureString("Wj", ref appData, 0, false));
		}
	}
}
