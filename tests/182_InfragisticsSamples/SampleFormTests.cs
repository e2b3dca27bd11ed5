/*
 * Tests the chart sample in which a combo picks one of six stock-point collections and the chart
 * plots the chosen one's volume. OpenForm subclasses the form only to expose its protected chart
 * and collections as public properties. Run shows a new OpenForm, passes it and the collection
 * combo to the test body, and closes it in finally. Shown reads back what the first series is
 * bound to, so tests can compare the plotted points with the collection itself.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Extension.Models;
using Infragistics.Samples;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace InfragisticsSamples182.Tests
{
    public class SampleFormTests
    {
        // Opens the form's protected chart and collections to the tests.
        private class OpenForm : SampleForm
        {
            public UltraDataChart Chart { get { return VolumeChart; } }
            public CollectionData Collection { get { return CollectionData; } }
            public LinkedListData LinkedList { get { return LinkedListData; } }
            public QueueData Queue { get { return QueueData; } }
            public StackData Stack { get { return StackData; } }
            public EnumerableData Enumerable { get { return EnumerableData; } }
        }

        private static void Run(Action<OpenForm, UltraCombo> check)
        {
            var form = new OpenForm();
            try
            {
                form.Show();
                check(form, (UltraCombo)form.Controls.Find("cmbDataTypes", true).Single());
            }
            finally
            {
                form.Close();
            }
        }

        private static DataStockPoint[] Shown(OpenForm form)
        {
            // The cast to object[] means the tests expect the series to be bound to a plain array
            // of the collection's points; any other source type makes this cast throw.
            return ((object[])form.Chart.Series[0].DataSource).Cast<DataStockPoint>().ToArray();
        }

        [Fact]
        public void Load_ListsTheSixCollectionsAndShowsTheEnumerableData()
        {
            Run((form, combo) =>
            {
                Assert.Equal(6, combo.Rows.Count);
                Assert.Equal("EnumerableData", combo.Text);
                // On load the combo shows the enumerable collection, and the chart holds exactly
                // as many points as that collection enumerates.
                Assert.Equal(form.Enumerable.Count(), Shown(form).Length);
                Assert.Equal("Volume", ((AreaSeries)form.Chart.Series[0]).ValueMemberPath);
            });
        }

        [Fact]
        public void PickingACollection_ShowsItsPointsInTheChart()
        {
            Run((form, combo) =>
            {
                // Rows[5] is the stack and Rows[1] the plain collection in the combo's row order.
                // Comparing with ToArray means the chart must keep each collection's own
                // enumeration order.
                combo.SelectedRow = combo.Rows[5];
                Assert.Equal("StackData", combo.Text);
                DataStockPoint[] shown = Shown(form);
                Assert.Equal(form.Stack.ToArray(), shown);
                // Axis and series must share one source object, so category labels line up with
                // values; rebinding only one of them would fail here.
                Assert.Same(form.Chart.Axes.OfType<CategoryXAxis>().Single().DataSource, form.Chart.Series[0].DataSource);
                combo.SelectedRow = combo.Rows[1];
                Assert.Equal(form.Collection.ToArray(), Shown(form));
            });
        }

        [Fact]
        public void Bands_FillEachCollectionWithItsYears()
        {
            Run((form, combo) =>
            {
                // Each collection is filled from its own band of years, and DateRange joins the
                // first and last enumerated years.
                Assert.Equal("1920 - 1929", form.Collection.DateRange);
                Assert.Equal("1900 - 1919", form.Enumerable.DateRange);
                // A stack enumerates from its top, so the latest year comes first.
                Assert.Equal("1990 - 1976", form.Stack.DateRange);
                // Early 1945 falls in both the linked list's and the queue's band.
                Assert.Equal(new DateTime(1945, 1, 31), form.Queue.First().Date);
                // The queue's first point and the linked list's last point both fall in early
                // 1945, so the two bands overlap.
                Assert.Equal(new DateTime(1945, 5, 31), form.LinkedList.Last.Value.Date);
            });
        }

        [Fact]
        public void ResetZoom_ResetsTheChartsZoom()
        {
            Run((form, combo) =>
            {
                // Zooming in to a quarter width first makes the reset observable; the button must
                // bring the scale back to the full 1.0.
                form.Chart.WindowScaleHorizontal = 0.25;
                ((UltraButton)form.Controls.Find("btnReset", true).Single()).PerformClick();
                Assert.Equal(1.0, form.Chart.WindowScaleHorizontal);
            });
        }

        [Fact]
        public void DateRange_OfAnEmptyCollectionThrows()
        {
            // A new ListData holds no points, and asking for its range throws
            // InvalidOperationException rather than giving an empty text.
            Assert.Throws<InvalidOperationException>(() => new ListData().DateRange);
        }
    }
}
