/*
 * Tests the dynamic stock-data sample. A price chart and a volume chart show one point list.
 * Sliders set the point count and the start and range of prices and volumes, the bind button
 * generates new points, the reset button clears zoom, and a service's updates rebind both charts.
 * The charts and the service are non-public fields, so Field reads them by reflection, and the
 * axis label formatter is also called by reflection. A fresh form is shown in the constructor and
 * closed in Dispose for every test.
 */
using System;
using System.Collections;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Extension.Models;
using Infragistics.Extension.Services;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace BindingDynamicData.Tests
{
    public class SampleFormTests : IDisposable
    {
        private readonly SampleForm form = new SampleForm();

        public SampleFormTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        /// <summary>
        /// If no field has that name, GetField returns null and GetValue throws
        /// NullReferenceException, so a renamed field fails the test at once.
        /// </summary>
        private T Field<T>(string name)
        {
            return (T)typeof(SampleForm).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).GetValue(this.form);
        }

        private UltraDataChart PriceChart { get { return this.Field<UltraDataChart>("PriceChart"); } }
        private UltraDataChart VolumeChart { get { return this.Field<UltraDataChart>("VolumeChart"); } }

        /// <summary>
        /// Any enumerable source is copied into an object array, so sources of different collection
        /// types can be compared element by element.
        /// </summary>
        private static object[] Items(object source)
        {
            return ((IEnumerable)source).Cast<object>().ToArray();
        }

        [Fact]
        public void Load_BindsBothChartsToTheServicesStockData()
        {
            DataStockList data = this.Field<DataStockService>("StockService").DataPoints;
            // After load, the point-count slider equals the service's point count, and the label
            // shows that count after its prefix.
            Assert.Equal(data.Count, this.Find<UltraTrackBar>("utbDataPoints").Value);
            Assert.Equal("Data Points: " + data.Count, this.Find<UltraLabel>("lblDataPoints").Text);
            Assert.Equal(data.CompanyName, this.PriceChart.Title);
            FinancialPriceSeries price = (FinancialPriceSeries)this.PriceChart.Series.Single();
            // On load the series is bound to the service's list object itself; after an update it
            // gets a copy instead (see the update test).
            Assert.Same(data, price.DataSource);
            Assert.Equal("Close", price.CloseMemberPath);
            ColumnSeries volume = (ColumnSeries)this.VolumeChart.Series.Single();
            Assert.Equal("Volume", volume.ValueMemberPath);
            Assert.Same(data, ((CategoryXAxis)this.VolumeChart.Axes[0]).DataSource);
        }

        [Fact]
        public void BindButton_GeneratesDataFromTheSliders_IntoBothCharts()
        {
            // The sliders are set before the click, and the click generates from their values: 50
            // points, prices starting at 2000, volumes at 5000.
            this.Find<UltraTrackBar>("utbDataPoints").Value = 50;
            this.Find<UltraTrackBar>("utbPriceChartStart").Value = 2000;
            this.Find<UltraTrackBar>("utbVolumeChartStart").Value = 5000;
            this.Find<UltraButton>("btnBind").PerformClick();

            object[] prices = Items(this.PriceChart.Series.Single().DataSource);
            Assert.Equal(50, prices.Length);
            // The price axis and the volume series hold the same points, in the same order, as the
            // price series.
            Assert.Equal(prices, Items(((CategoryXAxis)this.PriceChart.Axes[0]).DataSource));
            Assert.Equal(prices, Items(this.VolumeChart.Series.Single().DataSource));
            SampleForm.DynamicDataPoint first = (SampleForm.DynamicDataPoint)prices[0];
            // The first point opens at the price start and is dated one interval after the start date.
            Assert.Equal(2000, first.Open);
            Assert.Equal(new DateTime(2010, 1, 11), first.Date);
        }

        [Fact]
        public void ResetButton_ShowsTheWholeOfBothChartsAgain()
        {
            this.PriceChart.WindowScaleHorizontal = 0.25;
            this.VolumeChart.WindowScaleVertical = 0.5;
            this.Find<UltraButton>("btnReset").PerformClick();
            // Reset brings both directions back to 1. Each chart is checked only in the direction
            // that was zoomed.
            Assert.Equal(1, this.PriceChart.WindowScaleHorizontal);
            Assert.Equal(1, this.VolumeChart.WindowScaleVertical);
        }

        [Fact]
        public void Sliders_ShowTheirValuesInTheirLabels()
        {
            this.Find<UltraTrackBar>("utbPriceChartStart").Value = 1500;
            this.Find<UltraTrackBar>("utbPriceChartRange").Value = 40;
            this.Find<UltraTrackBar>("utbVolumeChartStart").Value = 3000;
            this.Find<UltraTrackBar>("utbVolumeChartRange").Value = 60;
            Assert.Equal("Start: 1500", this.Find<UltraLabel>("lblPriceChartStart").Text);
            Assert.Equal("Range: 40", this.Find<UltraLabel>("lblPriceChartRange").Text);
            Assert.Equal("Start: 3000", this.Find<UltraLabel>("lblVolumeChartStart").Text);
            Assert.Equal("Range: 60", this.Find<UltraLabel>("lblVolumeChartRange").Text);
        }

        [Fact]
        public void ServiceUpdate_RebindsBothChartsToACopyOfItsPoints()
        {
            DataStockService service = this.Field<DataStockService>("StockService");
            // An update makes the charts show the service's points in the same order.
            service.Update();
            object[] prices = Items(this.PriceChart.Series.Single().DataSource);
            Assert.Equal(service.DataPoints.Cast<object>(), prices);
            // The bound source is a different object from the service's list, so each update
            // rebinds the charts to their own copy.
            Assert.NotSame(service.DataPoints, this.PriceChart.Series.Single().DataSource);
            Assert.Equal(prices, Items(this.VolumeChart.Series.Single().DataSource));
        }

        /// <summary>
        /// Trace of the cases: 999 stays plain; 15,300 / 1,000 = 15.3 with K; 2,500,000 / 1,000,000
        /// = 2.5 with M; 3,000,000,000 / 1,000,000,000 = 3 with B, with no trailing zeros shown.
        /// </summary>
        [Theory]
        [InlineData(999.0, "999")]
        [InlineData(15300.0, "15.3 K")]
        [InlineData(2500000.0, "2.5 M")]
        [InlineData(3000000000.0, "3 B")]
        public void YAxisLabels_ShortenLargeValuesWithASuffix(double value, string expected)
        {
            // The formatter is non-public, so it is invoked by reflection with a label info whose
            // Value is set; its result is the label text.
            MethodInfo format = typeof(SampleForm).GetMethod("OnAxisYFormatLabel", BindingFlags.Instance | BindingFlags.NonPublic);
            Assert.Equal(expected, format.Invoke(this.form, new object[] { new AxisLabelInfo { Value = value } }));
        }

        [Fact]
        public void Generator_KeepsEachDayWithinTheRangeAroundItsOpen()
        {
            // The generator runs on its own, outside the form, with 200 points, a start price of
            // 1000 and a range of 20.
            SampleForm.DynamicDataCollection data = new SampleForm.DynamicDataCollection
            {
                DataSettings = new SampleForm.DynamicDataSettings { DataPoints = 200, PriceStart = 1000, PriceRange = 20 }
            };
            data.Generate();
            Assert.Equal(200, data.Count);
            for (int i = 0; i < data.Count; i++)
            {
                SampleForm.DynamicDataPoint p = data[i];
                // High may rise at most the range above the open and Low may fall at most the
                // range below it; e.g. an open of 1000 bounds High to 1000–1020 and Low to
                // 980–1000.
                Assert.InRange(p.High, p.Open, p.Open + 20);
                Assert.InRange(p.Low, p.Open - 20, p.Open);
                // Floor and Ceiling widen the close bounds by under one unit each side; e.g. Low
                // 987.4 and High 1012.6 allow a close from 987 to 1013.
                Assert.InRange(p.Close, Math.Floor(p.Low), Math.Ceiling(p.High));
                if (i > 0)
                {
                    // Each point opens at the previous close and is dated ten days after it, so
                    // the generated series runs on without gaps.
                    Assert.Equal(data[i - 1].Close, p.Open);
                    Assert.Equal(data[i - 1].Date.AddDays(10), p.Date);
                }
            }
        }
    }
}
