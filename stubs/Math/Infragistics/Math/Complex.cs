// Stand-in for the vendor control library (not its code): a complex number (real and imaginary part).
namespace Infragistics.Math
{
    public struct Complex
    {
        public Complex(double re, double im)
        {
            this.Re = re;
            this.Im = im;
        }

        public double Re { get; }
        public double Im { get; }
    }
}
