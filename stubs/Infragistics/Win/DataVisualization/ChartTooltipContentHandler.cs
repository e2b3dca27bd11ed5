// Stand-in for the vendor control library (not its code): a handler that gives the control shown as a series' tooltip.
namespace Infragistics.Win.DataVisualization
{
    public delegate System.Windows.Forms.Control ChartTooltipContentHandler(object sender, ChartTooltipContentEventArgs e);
}
