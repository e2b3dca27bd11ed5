// Stand-in for the vendor control library (not its code): a chart brush blending its gradient stops along a line.
using System.Collections.ObjectModel;

namespace Infragistics.Win.DataVisualization
{
    public class LinearGradientBrush : Brush
    {
        public LinearGradientBrush()
        {
        }

        /// <summary>A brush blending the colours at the offsets (one offset a colour) from startPoint to endPoint.</summary>
        public LinearGradientBrush(Point? startPoint, Point? endPoint, System.Drawing.Color[] colors, double[] offsets)
        {
            if (startPoint.HasValue)
                StartPoint = startPoint.Value;
            if (endPoint.HasValue)
                EndPoint = endPoint.Value;
            for (int i = 0; i < colors.Length; i++)
                GradientStops.Add(colors[i], offsets[i]);
        }

        /// <summary>A brush blending startColor at startPoint into endColor at endPoint.</summary>
        public LinearGradientBrush(System.Drawing.Color startColor, System.Drawing.Color endColor, Point startPoint, Point endPoint)
        {
            StartPoint = startPoint;
            EndPoint = endPoint;
            GradientStops.Add(startColor, 0);
            GradientStops.Add(endColor, 1);
        }

        public GradientStopCollection GradientStops { get; set; } = new GradientStopCollection();

        /// <summary>Where the gradient starts, relative to the area filled (0 to 1).</summary>
        public Point StartPoint { get; set; }
        public Point EndPoint { get; set; } = new Point(1, 1);
    }
}
