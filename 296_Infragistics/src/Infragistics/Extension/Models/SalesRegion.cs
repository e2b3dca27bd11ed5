namespace Infragistics.Extension.Models
{
    /// <summary>
    /// Where a sale took place.
    /// </summary>
    public class SalesRegion
    {
        public string Country { get; set; }
        public string City { get; set; }
    }
}
