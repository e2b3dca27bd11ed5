// Stand-in for the vendor control library (not its code): the base of the financial indicators.
namespace Infragistics.Win.DataVisualization
{
    public abstract class FinancialIndicator : FinancialSeries
    {
        public IndicatorDisplayType DisplayType { get; set; }
    }
}
