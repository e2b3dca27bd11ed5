// Stand-in for the vendor control library (not its code): statistics of a vector; minimum, maximum and median computed by MathNet.Numerics.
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

        // The sum over the count: exact where the sum is (MathNet's running mean can be off in the
        // last bit, which tips rounding at a half, e.g. 54.25 to one decimal).
        public static double Mean(Vector x)
        {
            double[] values = x.ToArray();
            return values.Sum() / values.Length;
        }

        public static double Median(Vector x)
        {
            return Statistics.Median(x.ToArray());
        }

        // The mean of the absolute deviations from the mean.
        public static double AverageDeviation(Vector x)
        {
            double[] values = x.ToArray();
            double mean = Mean(x);
            return values.Select(v => System.Math.Abs(v - mean)).Sum() / values.Length;
        }
    }
}
