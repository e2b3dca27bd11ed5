/*
 * Checks chart series behaviour through a fake chart that counts invalidations. It covers how the
 * series collection names, stores, copies and measures its series, and how series bind data and
 * pass on their chart. It also covers how series are swapped into per-label series, how a label
 * axis maps values inside its scroll window, and which points a visibility filter keeps around
 * that window. Axes come from a small subclass that opens up the logarithmic exponents. Many
 * expectations are read off the invalidation counter after it has been reset.
 */
using System;
using System.Collections;
using System.Data;
using Infragistics.UltraChart.Core;
using Infragistics.UltraChart.Core.Axis;
using Infragistics.UltraChart.Core.Layers;
using Infragistics.UltraChart.Core.Primitives;
using Infragistics.UltraChart.Data;
using Infragistics.UltraChart.Data.Series;
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 303_InfragisticsUltraChart: the series collection, the series base and its data appearances,
	// the series swap, the label axis mapping and the points visibility filter.
	public class UltraChartSeriesTests
	{
		/// <summary>
		/// Counts each invalidation and hands out the same data appearance for every appearance
		/// type, so a test can set ZeroAligned on it and read how many redraws a change caused.
		/// </summary>
		private class FakeChart : IChartComponent
		{
			public int Invalidations;
			public DataAppearance Data = new DataAppearance();

			public ChartType ChartType { get; set; }

			public void Invalidate(CacheLevel level)
			{
				this.Invalidations++;
			}

			public object GetChartAppearance(ChartAppearanceTypes type)
			{
				return this.Data;
			}
		}

		/// <summary>
		/// Builds an X axis with no parent objects and exposes the protected exponent fields that
		/// logarithmic mapping reads.
		/// </summary>
		private class TestAxis : LabelAxisBase
		{
			public TestAxis() : base(null, null, AxisNumber.X_Axis)
			{
			}

			public void SetExponents(double min, double range)
			{
				this.Exponent_min = min;
				this.Exponent_Range = range;
			}
		}

		/// <summary>
		/// Key and label both take the given name, and each value becomes one point labelled "p"
		/// followed by the value.
		/// </summary>
		private static NumericSeries Numeric(string key, params double[] values)
		{
			NumericSeries series = new NumericSeries { Key = key, Label = key };
			foreach (double value in values)
				series.Points.Add(new NumericDataPoint(value, "p" + value, false));
			return series;
		}

		private static XYSeries XY(double x, double y)
		{
			XYSeries series = new XYSeries();
			series.Points.Add(new XYDataPoint { ValueX = x, ValueY = y });
			return series;
		}

		// ---- SeriesCollection ----

		[Fact]
		public void Add_GivesAnUnnamedSeriesTheNextFreeKeyAndTheChart()
		{
			FakeChart chart = new FakeChart();
			SeriesCollection collection = new SeriesCollection(chart);
			collection.Add(Numeric("a"));
			collection.Add(Numeric("series3"));
			NumericSeries unnamed = Numeric("");

			int index = collection.Add(unnamed);

			// "series3" is already taken, so the empty key becomes "series4". The index is
			// zero-based, and each of the three adds caused one redraw.
			Assert.Equal(2, index);
			Assert.Equal("series4", unnamed.Key);
			Assert.Same(chart, unnamed.ChartComponent);
			Assert.Same(unnamed, collection.FromKey("series4"));
			Assert.Equal(3, chart.Invalidations);
		}

		[Fact]
		public void Add_KeepsTheChartASeriesAlreadyHas()
		{
			FakeChart own = new FakeChart();
			NumericSeries series = new NumericSeries(own) { Key = "s" };

			// The series already has its own chart, so adding it to another chart's collection
			// leaves that chart in place.
			new SeriesCollection(new FakeChart()).Add(series);

			Assert.Same(own, series.ChartComponent);
		}

		[Fact]
		public void Add_Null_Throws()
		{
			Assert.Throws<ArgumentNullException>(() => new SeriesCollection().Add(null));
		}

		[Fact]
		public void AddRange_StopsAtANullAndKeepsTheSeriesBeforeIt()
		{
			SeriesCollection collection = new SeriesCollection();

			// The first series goes in before the null throws, and the one after the null is never
			// reached.
			Assert.Throws<ArgumentNullException>(() => collection.AddRange(new ISeries[] { Numeric("a"), null, Numeric("b") }));

			Assert.Equal(1, collection.Count);
		}

		[Fact]
		public void RemoveAndRemoveAt_TakeTheSeriesOutAndRedraw()
		{
			FakeChart chart = new FakeChart();
			SeriesCollection collection = new SeriesCollection(chart);
			NumericSeries a = Numeric("a"), b = Numeric("b"), c = Numeric("c");
			collection.AddRange(new ISeries[] { a, b, c });
			// The counter is reset after adding, so only the two removals are counted. Removing b
			// leaves a at index 0, which RemoveAt then takes out.
			chart.Invalidations = 0;

			collection.Remove(b);
			collection.RemoveAt(0);

			Assert.Equal(new ISeries[] { c }, collection.ToArray());
			Assert.Equal(2, chart.Invalidations);
		}

		[Fact]
		public void Indexer_PastTheEndIsNull_ButTheListIndexerThrows()
		{
			SeriesCollection collection = new SeriesCollection();
			collection.Add(Numeric("a"));

			// The collection's own indexer answers null past the end, while the same call through
			// IList throws.
			Assert.Null(collection[1]);
			Assert.Throws<ArgumentOutOfRangeException>(() => ((IList)collection)[1]);
		}

		[Fact]
		public void Clone_CopiesEachSeriesAndSharesTheChart()
		{
			FakeChart chart = new FakeChart();
			SeriesCollection collection = new SeriesCollection(chart);
			NumericSeries a = Numeric("a", 1, 2);
			collection.Add(a);

			SeriesCollection clone = collection.Clone();

			NumericSeries copy = (NumericSeries)clone[0];
			// Each copied series is a new object with the same key and points, yet it still refers
			// to the original chart.
			Assert.NotSame(a, copy);
			Assert.Equal("a", copy.Key);
			Assert.Equal(2, copy.Points.Count);
			Assert.Same(chart, copy.ChartComponent);
		}

		[Fact]
		public void GetVisibleSeries_LeavesOutHiddenSeries()
		{
			SeriesCollection collection = new SeriesCollection();
			NumericSeries shown = Numeric("a"), hidden = Numeric("b");
			hidden.Visible = false;
			collection.AddRange(new ISeries[] { shown, hidden });

			SeriesCollection visible = collection.GetVisibleSeries();

			Assert.Equal(new ISeries[] { shown }, visible.ToArray());
		}

		[Fact]
		public void GetDataMaximum_FoldsEveryPointKind_AndIsZeroWithoutPoints()
		{
			SeriesCollection collection = new SeriesCollection();
			// With no series the maximum falls back to zero.
			Assert.Equal(0d, collection.GetDataMaximum(AxisDataType.Numeric));

			NumericSeries boxes = Numeric("n", 3);
			// A box set is added directly; its Max of 12 beats the numeric value 3 and the XY
			// values 9 and 7.
			boxes.Points.AddPointInternal(new BoxSet { Min = 1, Q1 = 2, Q2 = 3, Q3 = 4, Max = 12 });
			collection.AddRange(new ISeries[] { boxes, XY(9, 7) });

			Assert.Equal(12d, collection.GetDataMaximum(AxisDataType.Numeric));
		}

		[Fact]
		public void GetDataMinimum_StartsFromZeroWhenTheChartIsZeroAligned()
		{
			FakeChart chart = new FakeChart();
			SeriesCollection collection = new SeriesCollection(chart);
			collection.Add(Numeric("a", 5, 8));

			// The lowest value is 5 until the chart's data appearance asks for zero alignment,
			// which pulls the minimum down to 0.
			Assert.Equal(5d, collection.GetDataMinimum(AxisDataType.Numeric));
			chart.Data.ZeroAligned = true;
			Assert.Equal(0d, collection.GetDataMinimum(AxisDataType.Numeric));
		}

		[Fact]
		public void GetDataMinimumAndMaximum_OfTime_UseGanttEntriesAndSkipUnsetTimes()
		{
			SeriesCollection collection = new SeriesCollection();
			NumericSeries series = Numeric("t");
			GanttItem item = new GanttItem();
			item.Times.Add(new GanttTimeEntry { Start = new DateTime(2020, 3, 1), End = new DateTime(2020, 3, 9) });
			series.Points.AddPointInternal(item);
			// A time point left at DateTime.MinValue counts as unset and is skipped, or it would
			// be the minimum. The minimum is the gantt entry's start, and the maximum is the later
			// standalone time point.
			series.Points.AddPointInternal(new NumericTimeDataPoint { TimeValue = DateTime.MinValue });
			series.Points.AddPointInternal(new NumericTimeDataPoint { TimeValue = new DateTime(2020, 4, 1) });
			collection.Add(series);

			Assert.Equal(new DateTime(2020, 3, 1), collection.GetDataMinimum(AxisDataType.Time));
			Assert.Equal(new DateTime(2020, 4, 1), collection.GetDataMaximum(AxisDataType.Time));
		}

		[Fact]
		public void GetMinimumAndMaximum_ByDimension_ZOnlyFromXYZSeries()
		{
			SeriesCollection collection = new SeriesCollection();
			XYZSeries xyz = new XYZSeries();
			xyz.Points.Add(new XYZDataPoint { ValueX = 4, ValueY = 5, ValueZ = 6 });
			collection.AddRange(new ISeries[] { XY(1, 20), xyz });

			// X and Y come from both series, so X's minimum is 1 and Y's maximum 20. Z exists only
			// on the XYZ series, giving 6. A dimension outside the enum yields null.
			Assert.Equal(1d, collection.GetMinimum(DataDimension.XValues));
			Assert.Equal(20d, collection.GetMaximum(DataDimension.YValues));
			Assert.Equal(6d, collection.GetMinimum(DataDimension.ZValues));
			Assert.Null(collection.GetMaximum((DataDimension)99));
		}

		[Fact]
		public void ChartData_ColumnsAreTheShortestSeries_AndRowLabelsAreNotSupported()
		{
			SeriesCollection collection = new SeriesCollection();
			collection.AddRange(new ISeries[] { Numeric("a", 1, 2, 3, 4, 5), Numeric("b", 1, 2, 3), Numeric("c", 1, 2, 3, 4) });
			IChartData data = collection;

			// The series hold 5, 3 and 4 points, so only the 3 columns that every series has are
			// exposed. Every series holds 2 at its second position.
			Assert.Equal(3, data.GetColumnCount());
			Assert.Equal(2d, data.GetValue(1, 1));
			// A row label past the series count is empty rather than an error, but choosing a row
			// label column is refused.
			Assert.Equal("", data.GetRowLabel(7));
			Assert.Throws<NotSupportedException>(() => data.SetRowLabelsColumn(0));
		}

		[Fact]
		public void SetNoUpdate_StopsAndRestartsRedrawsOfEverySeriesPoints()
		{
			FakeChart chart = new FakeChart();
			SeriesCollection collection = new SeriesCollection(chart);
			NumericSeries series = Numeric("a");
			collection.Add(series);
			chart.Invalidations = 0;

			// While updates are off, adding a point to a series causes no redraw; turning them
			// back on lets the next add redraw once.
			collection.SetNoUpdate(true);
			series.Points.Add(new NumericDataPoint(1, "x", false));
			Assert.Equal(0, chart.Invalidations);

			collection.SetNoUpdate(false);
			series.Points.Add(new NumericDataPoint(2, "y", false));
			Assert.Equal(1, chart.Invalidations);
		}

		// ---- SeriesBase and the series data appearances ----

		[Fact]
		public void DataBind_WatchesTheDataTableOfTheDataAppearanceOnce()
		{
			FakeChart chart = new FakeChart();
			DataTable table = new DataTable();
			table.Columns.Add("Value", typeof(double));
			table.Rows.Add(1.0);
			NumericSeries series = new NumericSeries(chart);
			series.Data.DataSource = table;
			series.Data.ValueColumn = "Value";
			SeriesCollection collection = new SeriesCollection(chart);
			collection.Add(series);

			// Binding twice must not watch the table twice: one cell change after the reset causes
			// exactly one redraw. The value column setting survives the binding.
			collection.DataBind();
			collection.DataBind();
			chart.Invalidations = 0;
			table.Rows[0][0] = 2.0;

			Assert.Equal(1, chart.Invalidations);
			Assert.Equal("Value", series.Data.ValueColumn);
		}

		[Fact]
		public void DataBind_DropsThePointsThatCameFromTheDataSource()
		{
			NumericSeries series = Numeric("a", 1);
			series.Points.Add(new NumericDataPoint(2, "bound", false) { DataBound = true });
			series.Points.Add(new NumericDataPoint(3, "bound", false) { DataBound = true });

			// Binding removes only the points flagged as data bound and keeps the point added by
			// hand.
			series.DataBind();

			Assert.Equal(1, series.Points.Count);
		}

		[Fact]
		public void ChartComponent_KeepsAPaletteComponentAlreadySetAndPassesOnToThePoints()
		{
			FakeChart first = new FakeChart(), second = new FakeChart();
			NumericSeries series = new NumericSeries();

			series.ChartComponent = first;
			series.ChartComponent = second;

			// The palette keeps the first chart it was given, while the points follow each new
			// chart.
			Assert.Same(first, series.PEs.Component);
			Assert.Same(second, series.Points.ChartComponent);
		}

		[Fact]
		public void Visible_RedrawsOnEverySet()
		{
			FakeChart chart = new FakeChart();
			NumericSeries series = new NumericSeries(chart);

			// Both assignments redraw, including the one that sets true.
			series.Visible = true;
			series.Visible = false;

			Assert.Equal(2, chart.Invalidations);
		}

		[Fact]
		public void FourDimensionalDataAppearance_ResetsAColumnToEmpty()
		{
			FourDimensionalNumericSeriesDataAppearance data = new FourDimensionalNumericSeriesDataAppearance { ValueXColumn = "X", ValueWColumn = "W" };

			// Resetting one column leaves it empty and the other column as it was.
			data.ResetValueXColumn();

			Assert.Equal("", data.ValueXColumn);
			Assert.Equal("W", data.ValueWColumn);
		}

		// ---- SeriesSwap ----

		[Fact]
		public void Swap_TurnsPointsIntoSeries_LabelsThemAndFallsBackToTheSeriesPalette()
		{
			NumericSeries a = new NumericSeries { Label = "A" };
			a.Points.Add(new NumericDataPoint(1, "Q1", false));
			a.Points.Add(new NumericDataPoint(2, "Q2", false));
			NumericSeries b = new NumericSeries { Label = "B" };
			b.Points.Add(new NumericDataPoint(3, " Q1 ", false));
			PaintElement b0 = new PaintElement { ElementType = PaintElementType.Gradient };
			PaintElement b1 = new PaintElement { ElementType = PaintElementType.Gradient };
			b.PEs.AddRange(new[] { b0, b1 });
			SeriesCollection input = new SeriesCollection();
			input.AddRange(new ISeries[] { a, b });

			// B's label " Q1 " matches A's "Q1" once trimmed, so the two labels give two output
			// series. Each holds one point per input series, labelled with that input series'
			// label.
			SeriesCollection swapped = SeriesSwap.Swap(input);

			Assert.Equal(2, swapped.Count);
			NumericSeries first = (NumericSeries)swapped[0];
			Assert.Equal("Q1", first.Label);
			Assert.Equal(new[] { "A", "B" }, new[] { first.Points.ToArray()[0].Label, first.Points.ToArray()[1].Label });
			// B's point has no paint element of its own and takes b1 from B's palette. Both its
			// position in the new series and B's position in the input are 1.
			Assert.Same(b1, first.Points.ToArray()[1].PE);
			Assert.Equal("Q2", swapped[1].Label);
			// The input point still carries "Q1" while its output counterpart carries "A", so the
			// swap fills the new series with other point objects.
			Assert.Equal("Q1", a.Points.ToArray()[0].Label);
		}

		// ---- LabelAxisBase ----

		private static TestAxis Window(double min, double max, double windowMin, double windowMax)
		{
			// The range is set before the window because changing the range moves the window, as
			// the range-change test shows.
			TestAxis axis = new TestAxis { MapMinimum = 0, MapMaximum = 200 };
			axis.Minimum = min;
			axis.Maximum = max;
			axis.WindowMinimum = windowMin;
			axis.WindowMaximum = windowMax;
			return axis;
		}

		[Fact]
		public void Map_PutsTheWindowOntoTheMapRangeAndBack()
		{
			TestAxis axis = Window(0, 100, 20, 40);

			// The window 20 to 40 fills the map range 0 to 200, so 30, its middle, maps to 100 and
			// back. 40 is still visible, but 40.5 is past the window's end.
			Assert.Equal(100d, axis.Map(30));
			Assert.Equal(30d, (double)axis.MapInverse(100), 9);
			Assert.True(axis.ItemVisible(40));
			Assert.False(axis.ItemVisible(40.5));
		}

		[Fact]
		public void ChangingTheRange_KeepsScrollAndScaleAndMovesTheWindow()
		{
			TestAxis axis = Window(0, 100, 20, 40);

			// The window starts 20% into the range and covers 20% of it. Doubling the range to 200
			// keeps those shares, giving 40 to 80.
			axis.Maximum = 200;

			Assert.Equal(40d, (double)axis.WindowMinimum, 9);
			Assert.Equal(80d, (double)axis.WindowMaximum, 9);
		}

		[Fact]
		public void WindowInterval_IsCappedAtTheWindowRange()
		{
			TestAxis axis = Window(0, 100, 20, 40);

			// The window spans 20, so an interval of 50 is cut down to 20.
			axis.WindowInterval = 50;

			Assert.Equal(20d, (double)axis.WindowInterval);
		}

		[Fact]
		public void NumericOf_AValueThatIsNoNumberIsTheMapMinimum()
		{
			TestAxis axis = new TestAxis { MapMinimum = 7 };

			// Text that does not parse as a number maps to the map minimum.
			Assert.Equal(7d, axis.NumericOf("abc"));
		}

		[Fact]
		public void Map_OnALogarithmicAxis_TreatsZeroAsExponentOne()
		{
			TestAxis axis = new TestAxis { MapMinimum = 0, MapMaximum = 100, RulerType = NumericAxisType.Logarithmic };
			axis.SetExponents(0, 2);

			// Exponents run from 0 over a range of 2, so 10, whose exponent is 1, lands halfway at
			// 50. Zero, which has no logarithm, also gets exponent 1, and 50 maps back to 10.
			Assert.Equal(50d, axis.Map(10), 9);
			Assert.Equal(50d, axis.Map(0), 9);
			Assert.Equal(10d, (double)axis.MapInverse(50), 9);
		}

		// ---- PointsVisibilityFilter ----

		private static Infragistics.UltraChart.Core.Primitives.DataPoint[] Columns(int count)
		{
			// Each point's column equals its index, so columns and array positions line up.
			Infragistics.UltraChart.Core.Primitives.DataPoint[] points = new Infragistics.UltraChart.Core.Primitives.DataPoint[count];
			for (int i = 0; i < count; i++)
				points[i] = new Infragistics.UltraChart.Core.Primitives.DataPoint { Column = i };
			return points;
		}

		[Fact]
		public void VisiblePoints_AreTheWindowPlusOneOnEachSide_AndOneMoreForASpline()
		{
			TestAxis axis = Window(0, 9, 3, 5);

			PointsVisibilityFilter plain = new PointsVisibilityFilter(Columns(10), axis);
			plain.GetVisiblePoints();
			PointsVisibilityFilter spline = new PointsVisibilityFilter(Columns(10), axis, true);
			spline.GetVisiblePoints();

			// The window 3 to 5 holds columns 3, 4 and 5. One neighbour on each side gives 2 to 6,
			// five points, and a spline takes one more on each side, 1 to 7. The indices are read
			// only after GetVisiblePoints has run.
			Assert.Equal(new[] { 2, 6 }, new[] { plain.StartIndex, plain.EndIndex });
			Assert.Equal(5, plain.VisiblePoints.Length);
			Assert.Equal(new[] { 1, 7 }, new[] { spline.StartIndex, spline.EndIndex });
		}

		[Fact]
		public void VisiblePoints_WithNothingInTheWindow_IsTheNearestPointOffThePlot()
		{
			// The window 20 to 30 lies beyond the last column, 9, so only that nearest point is
			// returned.
			TestAxis axis = Window(0, 40, 20, 30);

			PointsVisibilityFilter filter = new PointsVisibilityFilter(Columns(10), axis);

			Infragistics.UltraChart.Core.Primitives.DataPoint[] visible = filter.GetVisiblePoints();
			Assert.Single(visible);
			Assert.Equal(9, visible[0].Column);
		}
	}
}
