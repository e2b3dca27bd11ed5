// Stand-in for the vendor control library (not its code): the side of a form a dock area sits on.
namespace Infragistics.Win.UltraWinForm
{
    public enum DockedPosition
    {
        Top,
        Bottom,
        Left,
        Right
    }
}
