/*
 * One country's production per source, with their sum derived on demand.
 */
namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A country's yearly electricity production (TWh) by source.
    /// </summary>
    public class EnergyProductionDataItem
    {
        public string Country { get; set; }
        public double Coal { get; set; }
        public double Hydro { get; set; }
        public double Nuclear { get; set; }
        public double Gas { get; set; }
        public double Oil { get; set; }

        /// <summary>
        /// Summed on each read, never stored; China's sample row gives 4870 (3800+870+100+90+10).
        /// </summary>
        public double Total
        {
            get { return Coal + Hydro + Nuclear + Gas + Oil; }
        }
    }
}
