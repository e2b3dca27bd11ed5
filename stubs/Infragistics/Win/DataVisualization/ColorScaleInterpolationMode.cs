// Stand-in for the vendor control library (not its code): how a palette colour scale picks colours between its palette entries.
namespace Infragistics.Win.DataVisualization
{
    public enum ColorScaleInterpolationMode
    {
        Select,
        InterpolateRGB,
        InterpolateHSV
    }
}
