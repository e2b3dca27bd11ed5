// Stand-in for the vendor's WPF control library (not its code): a rectangle of a linear gauge animation frame.
namespace Infragistics.Controls.Gauges
{
    public class LinearGraphRectFrame
    {
        public static LinearGraphRectFrame Interpolate(double p, double q, LinearGraphRectFrame previous, LinearGraphRectFrame next)
        {
            return new LinearGraphRectFrame();
        }
    }
}
