// Stand-in for the vendor control library (not its code): how a series draws over missing values.
namespace Infragistics.Win.DataVisualization
{
    public enum UnknownValuePlotting
    {
        DontPlot,
        LinearInterpolate
    }
}
