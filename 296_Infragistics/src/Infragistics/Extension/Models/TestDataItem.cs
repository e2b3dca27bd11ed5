namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A computer and its price. Sizes are text.
    /// </summary>
    public class TestDataItem
    {
        public string Computer { get; set; }
        public string Processor { get; set; }
        public string HardDrive { get; set; }
        public string Memory { get; set; }
        public double Price { get; set; }
    }
}
