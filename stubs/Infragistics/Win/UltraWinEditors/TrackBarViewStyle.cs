// Stand-in for the vendor control library (not its code): the look of a track bar.
namespace Infragistics.Win.UltraWinEditors
{
    public enum TrackBarViewStyle
    {
        Default,
        WindowsXP,
        Slider,
        VS2012,
        VisualStudio,
        Office2007,
    }
}
