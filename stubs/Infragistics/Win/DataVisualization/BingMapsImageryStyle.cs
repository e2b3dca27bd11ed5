// Stand-in for the vendor control library (not its code): the kind of map tiles a Bing Maps imagery shows.
namespace Infragistics.Win.DataVisualization
{
    public enum BingMapsImageryStyle
    {
        AerialWithLabels,
    }
}
