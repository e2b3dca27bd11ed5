using System.Collections.ObjectModel;

namespace faceOut
{
    /// <summary>A customer's sales: totals, the system notes, the sales reps' touches and the orders.</summary>
    public class CustomerSalesInfo
    {
        public string CustomerID { get; set; }
        public double TotalSales { get; set; }
        public double TargetSales { get; set; }
        public SalesNote SalesNote { get; set; }
        public Collection<SalesHighlight> SalesHighlights { get; set; }
        public Collection<Order> Orders { get; set; }
    }

    /// <summary>The dates the system noted for a customer.</summary>
    public class SalesNote
    {
        public string LastOrderReceived { get; set; }
        public string LastInvoiceGenerated { get; set; }
        public string LastShipment { get; set; }
        public string LastPaymentReceived { get; set; }
    }

    /// <summary>A customer touch: when, by which rep, and the note.</summary>
    public class SalesHighlight
    {
        public string Time { get; set; }
        public string Rep { get; set; }
        public string Note { get; set; }
    }
}
