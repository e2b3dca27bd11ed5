// Stand-in for the vendor control library (not its code): a matrix of doubles; the products are computed by MathNet.Numerics.
using MathNet.Numerics.LinearAlgebra;

namespace Infragistics.Math
{
    public class Matrix
    {
        internal readonly Matrix<double> Inner;

        public Matrix(double[,] elements)
        {
            this.Inner = Matrix<double>.Build.DenseOfArray(elements);
        }

        internal Matrix(Matrix<double> inner)
        {
            this.Inner = inner;
        }

        /// <summary>Each element times the factor.</summary>
        public Matrix Multiply(double factor)
        {
            return new Matrix(this.Inner.Multiply(factor));
        }
    }
}
