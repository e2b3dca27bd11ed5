// Stand-in for the vendor control library (not its code): map tiles from OpenStreetMap (the stand-in fetches none).
namespace Infragistics.Win.DataVisualization
{
    public class OpenStreetMapImagery : GeographicMapImagery
    {
    }
}
