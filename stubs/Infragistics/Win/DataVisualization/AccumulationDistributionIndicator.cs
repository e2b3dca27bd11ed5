// Stand-in for the vendor control library (not its code): the accumulation/distribution indicator.
namespace Infragistics.Win.DataVisualization
{
    public class AccumulationDistributionIndicator : FinancialIndicator
    {
    }
}
