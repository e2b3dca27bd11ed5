// Stand-in for the vendor's WPF control library (not its code): the scale part of a linear gauge animation frame.
namespace Infragistics.Controls.Gauges
{
    public class LinearGraphScaleFrame
    {
        public virtual void Interpolate(double p, LinearGraphScaleFrame previous, LinearGraphScaleFrame next)
        {
        }
    }
}
