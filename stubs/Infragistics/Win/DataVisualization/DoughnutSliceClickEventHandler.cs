// Stand-in for the vendor control library (not its code): the handler of a doughnut chart's slice click.
namespace Infragistics.Win.DataVisualization
{
    public delegate void DoughnutSliceClickEventHandler(object sender, DoughnutSliceClickEventArgs e);
}
