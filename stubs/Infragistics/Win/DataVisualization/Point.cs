// Stand-in for the vendor control library (not its code): a point of the data visualization controls.
namespace Infragistics.Win.DataVisualization
{
    public struct Point
    {
        public Point(double x, double y)
        {
            this.X = x;
            this.Y = y;
        }

        public double X { get; set; }
        public double Y { get; set; }
    }
}
