// Stand-in for the vendor control library (not its code): the base of the series drawn from open, high, low, close and volume values.
namespace Infragistics.Win.DataVisualization
{
    public abstract class FinancialSeries : Series
    {
        public string OpenMemberPath { get; set; }
        public string HighMemberPath { get; set; }
        public string LowMemberPath { get; set; }
        public string CloseMemberPath { get; set; }
        public string VolumeMemberPath { get; set; }
        public Axis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }

        public override bool IsFinancial
        {
            get { return true; }
        }
    }
}
