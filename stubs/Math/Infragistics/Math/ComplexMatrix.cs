// Stand-in for the vendor control library (not its code): a matrix of complex numbers; a real matrix converts to one.
namespace Infragistics.Math
{
    public class ComplexMatrix
    {
        private readonly Complex[] elements;

        private ComplexMatrix(Complex[] elements)
        {
            this.elements = elements;
        }

        /// <summary>The element at the index counted column by column.</summary>
        public Complex this[int index]
        {
            get { return this.elements[index]; }
        }

        /// <summary>The real matrix's elements with no imaginary parts.</summary>
        public static explicit operator ComplexMatrix(Matrix matrix)
        {
            double[] values = matrix.Inner.ToColumnMajorArray();
            Complex[] elements = new Complex[values.Length];
            for (int i = 0; i < values.Length; i++)
                elements[i] = new Complex(values[i], 0);
            return new ComplexMatrix(elements);
        }
    }
}
