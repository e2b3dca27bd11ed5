namespace Infragistics.Extension.Models
{
    /// <summary>
    /// One department's budget and what it has spent.
    /// </summary>
    public class FinancialDataPoint
    {
        public string Label { get; set; }
        public double Budget { get; set; }
        public double Spending { get; set; }
    }
}
