// Stand-in for the vendor control library (not its code): the base of the scales that give a series' points their colours from a value.
namespace Infragistics.Win.DataVisualization
{
    public abstract class ColorScale
    {
    }
}
