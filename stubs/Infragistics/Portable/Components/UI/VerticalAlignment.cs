// Stand-in for the vendor control library (not its code): vertical alignment of chart text.
namespace Infragistics.Portable.Components.UI
{
    public enum VerticalAlignment
    {
        Center,
        Top,
        Bottom
    }
}
