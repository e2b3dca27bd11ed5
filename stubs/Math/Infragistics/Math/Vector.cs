// Stand-in for the vendor control library (not its code): a vector of doubles that the statistics in Compute read.
namespace Infragistics.Math
{
    public class Vector
    {
        private readonly double[] elements;

        public Vector(int length)
        {
            this.elements = new double[length];
        }

        /// <summary>The elements laid out in the dimensions given, e.g. {2, 1} for a column of two.</summary>
        public Vector(double[] elements, int[] dimensions)
        {
            this.elements = (double[])elements.Clone();
        }

        public double this[int index]
        {
            get { return this.elements[index]; }
            set { this.elements[index] = value; }
        }

        public int Length { get { return this.elements.Length; } }

        internal double[] ToArray()
        {
            return (double[])this.elements.Clone();
        }
    }
}
