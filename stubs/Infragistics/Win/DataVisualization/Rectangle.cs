// Stand-in for the vendor control library (not its code): a rectangle of the data visualization controls.
namespace Infragistics.Win.DataVisualization
{
    public struct Rectangle
    {
        public Rectangle(double x, double y, double width, double height)
        {
            this.X = x;
            this.Y = y;
            this.Width = width;
            this.Height = height;
        }

        public double X { get; set; }
        public double Y { get; set; }
        public double Width { get; set; }
        public double Height { get; set; }
    }
}
