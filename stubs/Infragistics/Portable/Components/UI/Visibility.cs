// Stand-in for the vendor control library (not its code): whether a visual part shows.
namespace Infragistics.Portable.Components.UI
{
    public enum Visibility
    {
        Visible,
        Collapsed,
    }
}
