namespace faceOut
{
    /// <summary>A customer read from Data\Customers.xml, with its sales from Data\CustomerSales.xml.</summary>
    public class Customer
    {
        public string CustomerID { get; set; }
        public string CompanyName { get; set; }
        public string ContactName { get; set; }
        public string ContactTitle { get; set; }
        public string Address { get; set; }
        public string City { get; set; }
        public string PostalCode { get; set; }
        public string Country { get; set; }
        public double Latitude { get; set; }
        public double Longitude { get; set; }
        public string Phone { get; set; }
        public string Fax { get; set; }
        /// <summary>A dotted resource path; the segment before the extension names the image on Properties.Resources.</summary>
        public string ImageResourcePath { get; set; }
        public CustomerSalesInfo CustomerSalesInfo { get; set; }
    }
}
