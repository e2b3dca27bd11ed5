namespace Infragistics.Samples
{
    using System;

    // UI Related.
    using System.Windows.Forms;

    // Infragistics Global Dependencies.
    using Infragistics.Extension;
    using Infragistics.Extension.Models;

    // Infragistics Breeze Specific Dependencies.
    using Infragistics.Win.AppStyling;
    using Infragistics.Win.AppStyling.Runtime;
    using Infragistics.Win.Misc;
    using Infragistics.Win.DataVisualization;

    public partial class SampleForm : Form
    {
        ///     <summary>
        ///         Handles the Load event of the SampleForm control.
        ///     </summary>
        ///     <param name = "sender">The source of the event.</param>
        ///     <param name = "e">The <see cref = "System.EventArgs" /> instance containing the event data.</param>
        private void SampleForm_Load(object sender, EventArgs e)
        {
            UltraDataChart chart = this.ultraDataChart1;
            this.InitializeChart(ref chart);
            this.ultraDataChart1 = chart;
        }

        /// <summary>
        /// Initializes the chart.
        /// </summary>
        /// <param name="chart">The chart.</param>
        private void InitializeChart(ref UltraDataChart chart)
        {
            CategoryDataRandomSample dataSource = new CategoryDataRandomSample();
            CategoryXAxis xAxis = new CategoryXAxis() { Label = "Category", DataSource = dataSource};
            xAxis.LabelLocation = AxisLabelsLocation.OutsideBottom;
            NumericYAxis yAxis = new NumericYAxis();
            LineSeries lineSeries = new LineSeries() { DataSource = dataSource, ValueMemberPath = "Value", XAxis = xAxis, YAxis = yAxis, MarkerType = MarkerType.Circle, ShowDefaultTooltip = true };
            FinalValueLayer finalValue = new FinalValueLayer();
            finalValue.FinalValueSelectionMode = FinalValueSelectionMode.Auto;
            chart.Axes.Add(xAxis);
            chart.Axes.Add(yAxis);
            chart.Series.Add(lineSeries);
            chart.Series.Add(finalValue);
            
        }



        /// <summary>
        /// Handles the Click event of the btnBind control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void btnBind_Click(object sender, EventArgs e)
        {
            CategoryDataRandomSample dataSource = new CategoryDataRandomSample();
            CategoryXAxis xAxis = (CategoryXAxis)this.ultraDataChart1.Axes[0];
            this.ultraDataChart1.Series[0].DataSource = dataSource;
            xAxis.DataSource = dataSource;
        }

    }

}
