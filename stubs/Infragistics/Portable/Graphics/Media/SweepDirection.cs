// Stand-in for the vendor control library (not its code): the SweepDirection enumeration (which way an arc runs).
namespace Infragistics.Portable.Graphics.Media
{
    public enum SweepDirection
    {
        Counterclockwise,
        Clockwise
    }
}
