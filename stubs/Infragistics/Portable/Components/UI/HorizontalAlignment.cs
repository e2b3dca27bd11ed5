// Stand-in for the vendor control library (not its code): horizontal alignment of chart text.
namespace Infragistics.Portable.Components.UI
{
    public enum HorizontalAlignment
    {
        Center,
        Right,
        Far
    }
}
