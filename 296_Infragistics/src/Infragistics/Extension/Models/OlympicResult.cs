namespace Infragistics.Extension.Models
{
    /// <summary>
    /// The medals one country won at the games of one year.
    /// </summary>
    public class OlympicResult
    {
        public string CountryName { get; set; }
        public int Year { get; set; }
        public int Gold { get; set; }
        public int Silver { get; set; }
        public int Bronze { get; set; }

        /// <summary>Gold, silver and bronze together.</summary>
        public int Total
        {
            get { return Gold + Silver + Bronze; }
        }
    }
}
