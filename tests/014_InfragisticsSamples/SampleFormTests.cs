/*
 * Checks the financial chart sample form. Its price series and accumulation/distribution indicator
 * share one 50-point data list and one time axis but use separate Y axes, and the axis formatters
 * give dollar and thousands text. The chart test sets the culture to en-US so the labels do not
 * depend on the machine, and restores it in finally. The code-viewer test writes a registry value
 * under ClassesRoot pointing to a Samples folder near the test output, and deletes the key
 * afterwards.
 */
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Threading;
using Infragistics.Extension.Models;
using Infragistics.Samples;
using Infragistics.Win.DataVisualization;
using Xunit;

namespace InfragisticsSamples014.Tests
{
    public class SampleFormTests
    {
        /// <summary>The label text the axis's FormatLabel handlers give for a value (the chart asks it when drawing labels).</summary>
        private static string Label(Axis axis, double value)
        {
            // Reads the FormatLabel delegate from a non-public field of that name and invokes it.
            // When several handlers are attached, the multicast call returns the last handler's
            // result.
            var handler = (AxisFormatLabelHandler)typeof(Axis).GetField("FormatLabel", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(axis);
            return handler(new AxisLabelInfo { Value = value });
        }

        [Fact]
        public void Load_ChartsPricesAndTheIndicatorOnOwnAxes_OverOneTimeAxis()
        {
            CultureInfo culture = Thread.CurrentThread.CurrentCulture;
            // Set before the form is created, so any culture read during construction or load sees
            // en-US.
            Thread.CurrentThread.CurrentCulture = new CultureInfo("en-US");
            var form = new SampleForm();
            try
            {
                form.Show();
                var chart = (UltraDataChart)form.Controls.Find("ultraDataChart1", true).Single();

                var prices = (FinancialPriceSeries)chart.Series[0];
                var indicator = (AccumulationDistributionIndicator)chart.Series[1];
                var data = (IEnumerable<DataStockPoint>)prices.DataSource;
                Assert.Equal(50, data.Count());
                Assert.Same(data, indicator.DataSource);
                Assert.Same(prices.XAxis, indicator.XAxis);
                // The time axis places each point by its item's Date member.
                Assert.Equal("Date", ((TimeXAxis)prices.XAxis).DateTimeMemberPath);
                Assert.Equal(IndicatorDisplayType.Area, indicator.DisplayType);
                Assert.NotSame(prices.YAxis, indicator.YAxis);
                Assert.Equal(AxisLabelsLocation.OutsideRight, indicator.YAxis.LabelLocation);
                // The three axes are the shared time axis and the two Y axes.
                Assert.Equal(3, chart.Axes.Count);

                // 1234.56 rounds to $1,235 with no decimals, and 2000 on the indicator axis shows
                // in thousands as $2 K.
                Assert.Equal("$1,235", Label(prices.YAxis, 1234.56));
                Assert.Equal("$2 K", Label(indicator.YAxis, 2000));
            }
            finally
            {
                form.Close();
                Thread.CurrentThread.CurrentCulture = culture;
            }
        }
    
        /// <summary>The C# Sample Code button opens the code viewer titled in plain text.</summary>
        [Fact]
        public void SampleCodeButton_OpensTheViewerWithAPlainTitle()
        {
            const string key = @"Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version20.2\SamplesDirectory";
            // Goes three levels up from the base directory and adds Samples, normalised by
            // GetFullPath; a base of a\bin\Debug\x\ gives a\Samples.
            string samples = System.IO.Path.GetFullPath(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Samples"));
            // CreateSubKey opens the key if it already exists. SetValue with a null name writes
            // the key's default value, and writing under ClassesRoot needs rights to that hive.
            using (Microsoft.Win32.RegistryKey k = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(key))
                k.SetValue(null, samples);
            var form = new SampleForm();
            try
            {
                form.Show();
                ((System.Windows.Forms.Button)form.Controls.Find("btnCSCode", true).Single()).PerformClick();
                // Single requires exactly one CodeViewer to be open after the click.
                var viewer = System.Windows.Forms.Application.OpenForms.OfType<Infragistics.Extension.CodeViewer>().Single();
                Assert.Equal("Code Viewer", viewer.Text);
                viewer.Close();
            }
            finally
            {
                form.Close();
                // Passing false means no exception is thrown if the key is already gone.
                Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(key, false);
            }
        }
    }
}
