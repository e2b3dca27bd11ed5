/*
 * Builds a stock chart when the form loads: it generates sample stock points, wraps them in one
 * collection, and binds that collection to a shared time axis and two series. A price series uses
 * the left currency axis and an accumulation/distribution indicator uses a right-hand axis
 * labelled in thousands. The constructor in the designer file hooks this handler to Load, so it
 * runs after InitializeComponent has created ultraDataChart1.
 */
using System;
using Infragistics.Extension;

namespace Infragistics.Samples
{
	public partial class SampleForm : System.Windows.Forms.Form
	{
		#region SampleForm_Load

		/// <summary>
		/// Runs once on Load; each call adds a new set of series and axes to the chart.
		/// </summary>
		private void SampleForm_Load( object sender, System.EventArgs e )
		{
		    // The same collection instance feeds the axis and both series.
		    var data = new System.Collections.ObjectModel.ObservableCollection<Extension.Models.DataStockPoint>(Extension.Models.DataStockSample.Generate(new Extension.Models.DataStockSettings(50) { PriceStart = 1000, PriceVariance = 500 }));

            Win.DataVisualization.TimeXAxis xAxis = new Win.DataVisualization.TimeXAxis();
            xAxis.DateTimeMemberPath = "Date";
		    xAxis.DataSource = data;

            Win.DataVisualization.NumericYAxis yAxis0 = new Win.DataVisualization.NumericYAxis();
            // C0 gives currency with no decimals in the current culture, e.g. 1234.6 becomes
            // "$1,235" under en-US.
            yAxis0.FormatLabel += (info) => string.Format("{0:C0}", (double)info.Value);

            Win.DataVisualization.NumericYAxis yAxis1 = new Win.DataVisualization.NumericYAxis();
            yAxis1.LabelLocation = Win.DataVisualization.AxisLabelsLocation.OutsideRight;
            // Divides by 1000 before formatting, e.g. 25000 becomes "$25 K" under en-US.
            yAxis1.FormatLabel += (info) => string.Format("{0:C0} K", ((double)info.Value) / 1000);

            Win.DataVisualization.FinancialPriceSeries series0 = new Win.DataVisualization.FinancialPriceSeries();
            series0.Thickness = 3;
            series0.OpenMemberPath = "Open";
            series0.CloseMemberPath = "Close";
            series0.HighMemberPath = "High";
            series0.LowMemberPath = "Low";
            series0.VolumeMemberPath = "Volume";
            series0.IsHighlightingEnabled = true;
            // Both series share xAxis, so their points line up by Date.
            series0.XAxis = xAxis;
            series0.YAxis = yAxis0;
            series0.DataSource = data;

            Win.DataVisualization.AccumulationDistributionIndicator series1 = new Win.DataVisualization.AccumulationDistributionIndicator();
            series1.DisplayType = Win.DataVisualization.IndicatorDisplayType.Area;
            series1.Thickness = 3;
            series1.OpenMemberPath = "Open";
            series1.CloseMemberPath = "Close";
            series1.HighMemberPath = "High";
            series1.LowMemberPath = "Low";
            series1.VolumeMemberPath = "Volume";
            series1.IsHighlightingEnabled = true;
            series1.XAxis = xAxis;
            series1.YAxis = yAxis1;
            series1.DataSource = data;

            this.ultraDataChart1.Series.Add(series0);
            this.ultraDataChart1.Series.Add(series1);
            this.ultraDataChart1.Axes.Add(xAxis);
            this.ultraDataChart1.Axes.Add(yAxis0);
            this.ultraDataChart1.Axes.Add(yAxis1);
		}
		#endregion //SampleForm_Load
	}
}
