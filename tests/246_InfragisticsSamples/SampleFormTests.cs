/*
 * Tests the line-chart sample with a fresh form for every test. xUnit creates a new instance of
 * the class per test, so the constructor shows a new form and Dispose closes it afterwards. Chart
 * looks the chart up by name on every access. The tests check the load-time axes and series, the
 * bind button's new data object, and the sample info texts.
 */
using System;
using System.Collections;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Extension.Models;
using Infragistics.Samples;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.Misc;
using Xunit;

namespace InfragisticsSamples246.Tests
{
    public class SampleFormTests : IDisposable
    {
        private readonly SampleForm form = new SampleForm();

        public SampleFormTests()
        {
            this.form.Show();
            // Messages queued by Show are processed before any test reads the chart.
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

        private UltraDataChart Chart
        {
            get { return this.Find<UltraDataChart>("ultraDataChart1"); }
        }

        [Fact]
        public void Load_DrawsALineOfTheSampleData_WithAFinalValueLayer()
        {
            Assert.Equal(2, this.Chart.Axes.Count);
            CategoryXAxis xAxis = (CategoryXAxis)this.Chart.Axes[0];
            Assert.IsType<NumericYAxis>(this.Chart.Axes[1]);
            LineSeries line = (LineSeries)this.Chart.Series[0];
            Assert.IsType<CategoryDataRandomSample>(line.DataSource);
            // Line and category axis share one data object, so each category label belongs to the
            // value plotted above it.
            Assert.Same(line.DataSource, xAxis.DataSource);
            Assert.Equal("Value", line.ValueMemberPath);
            Assert.Same(xAxis, line.XAxis);
            // The second series is the final-value layer, which picks its value automatically.
            Assert.Equal(FinalValueSelectionMode.Auto, ((FinalValueLayer)this.Chart.Series[1]).FinalValueSelectionMode);
        }

        [Fact]
        public void BindButton_BindsTheLineAndItsAxisToNewData()
        {
            object before = this.Chart.Series[0].DataSource;
            UltraButton button = this.Find<UltraButton>("btnBind");
            button.PerformClick();
            object after = this.Chart.Series[0].DataSource;
            Assert.IsType<CategoryDataRandomSample>(after);
            // Each click creates a new sample object rather than refilling the old one, and the
            // axis is rebound to that same new object.
            Assert.NotSame(before, after);
            Assert.Same(after, ((CategoryXAxis)this.Chart.Axes[0]).DataSource);
            // The series count stays at 2, so binding neither adds a series nor removes the
            // final-value layer.
            Assert.Equal(2, this.Chart.Series.Count);
        }

        [Fact]
        public void InitializeForm_ShowsTheSampleTitleAndDescription()
        {
            Infragistics.Extension.SampleInfoControl info = this.Find<Infragistics.Extension.SampleInfoControl>("sampleInfo");
            Assert.StartsWith("A line chart of random category values", info.SampleDescription);
            Assert.Equal("Code Viewer", info.SampleTitle);
        }
    }
}
