// Stand-in for the vendor control library (not its code): the base of the map tile sources of a geographic map.
namespace Infragistics.Win.DataVisualization
{
    public abstract class GeographicMapImagery
    {
    }
}
