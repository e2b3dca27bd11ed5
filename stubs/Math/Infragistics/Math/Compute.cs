// Stand-in for the vendor control library (not its code): statistics of a vector and matrix algebra, computed by MathNet.Numerics.
using System.Linq;
using MathNet.Numerics.LinearAlgebra;
using MathNet.Numerics.Statistics;

namespace Infragistics.Math
{
    public static class Compute
    {
        public static double Determinant(Matrix x)
        {
            return x.Inner.Determinant();
        }

        /// <summary>The cofactor of the element at (row, column): the signed determinant of the matrix without that row and column.</summary>
        public static double CofactorMatrix(Matrix x, int row, int column)
        {
            double minor = x.Inner.RemoveRow(row).RemoveColumn(column).Determinant();
            return (row + column) % 2 == 0 ? minor : -minor;
        }

        public static Matrix Transpose(Matrix x)
        {
            return new Matrix(x.Inner.Transpose());
        }

        /// <summary>The matrix product of x and the vector taken as a column.</summary>
        public static Matrix MatrixProduct(Matrix x, Vector y)
        {
            return new Matrix(x.Inner.Multiply(Matrix<double>.Build.DenseOfColumnArrays(y.ToArray())));
        }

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

        public static double Round(double x)
        {
            return System.Math.Round(x);
        }

        // NaN for a negative number.
        public static double Sqrt(double x)
        {
            return System.Math.Sqrt(x);
        }

        public static double Abs(double x)
        {
            return System.Math.Abs(x);
        }

        // A whole number is even or odd; a fraction is neither.
        public static bool IsEven(double x)
        {
            return x % 2 == 0;
        }

        public static bool IsOdd(double x)
        {
            return System.Math.Abs(x % 2) == 1;
        }

        // A whole number above 1 with no divisor but 1 and itself.
        public static bool IsPrime(double x)
        {
            if (x < 2 || x % 1 != 0)
                return false;
            for (double divisor = 2; divisor * divisor <= x; divisor++)
                if (x % divisor == 0)
                    return false;
            return true;
        }
    }
}
