// Stand-in for the vendor control library (not its code): map tiles from Bing Maps (the stand-in fetches none).
namespace Infragistics.Win.DataVisualization
{
    public class BingMapsMapImagery : GeographicMapImagery
    {
        public BingMapsImageryStyle ImageryStyle { get; set; }
        public string ApiKey { get; set; }
    }
}
