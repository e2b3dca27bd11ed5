// Stand-in for the vendor's WPF control library (not its code): the state of a linear gauge in one animation frame.
namespace Infragistics.Controls.Gauges
{
    public class LinearGraphFrame
    {
        public virtual LinearGraphScaleFrame ScaleFrame { get; set; }
    }
}
