// Stand-in for the vendor control library (not its code): a series of price bars or candles.
namespace Infragistics.Win.DataVisualization
{
    public class FinancialPriceSeries : FinancialSeries
    {
        public TrendLineType TrendLineType { get; set; }
        public int TrendLinePeriod { get; set; }
        public double TrendLineThickness { get; set; }
        public Brush TrendLineBrush { get; set; }
    }
}
