// Stand-in for the vendor control library (not its code): the range of sizes a bubble series maps its radius values to.
namespace Infragistics.Win.DataVisualization
{
    public class SizeScale
    {
        public bool IsLogarithmic { get; set; }
        public int LogarithmBase { get; set; }
        public double MinimumValue { get; set; }
        public double MaximumValue { get; set; }
    }
}
