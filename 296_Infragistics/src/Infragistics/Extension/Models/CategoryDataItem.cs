namespace Infragistics.Extension.Models
{
    /// <summary>
    /// One category and its value, as the category samples hold them.
    /// </summary>
    public class CategoryDataItem
    {
        public string Category { get; set; }
        public double Value { get; set; }
    }
}
