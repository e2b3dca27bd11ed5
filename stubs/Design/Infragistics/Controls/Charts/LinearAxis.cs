// Stand-in for the vendor's WPF control library (not its code): an axis of the 3D surface chart (a plain class: WPF does not run here).
namespace Infragistics.Controls.Charts
{
    public class LinearAxis
    {
    }
}
