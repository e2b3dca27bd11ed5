// Stand-in for the vendor control library (not its code): statistics of a vector, computed by MathNet.Numerics.
using System.Linq;
using MathNet.Numerics.Statistics;

namespace Infragistics.Math
{
    public static class Compute
    {
        public static double Min(Vector x)
        {
            return Statistics.Minimum(x.ToArray());
        }

        public static double Max(Vector x)
        {
            return Statistics.Maximum(x.ToArray());
        }

        public static double Mean(Vector x)
        {
            return Statistics.Mean(x.ToArray());
        }

        public static double Median(Vector x)
        {
            return Statistics.Median(x.ToArray());
        }

        // The mean of the absolute deviations from the mean.
        public static double AverageDeviation(Vector x)
        {
            double[] values = x.ToArray();
            double mean = Statistics.Mean(values);
            return Statistics.Mean(values.Select(v => System.Math.Abs(v - mean)));
        }
    }
}
