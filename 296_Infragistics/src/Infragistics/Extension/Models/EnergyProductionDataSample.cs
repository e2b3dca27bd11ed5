/*
 * Fills itself with eight fixed country rows at construction and offers a ranked top-three view of
 * whatever rows it holds when read. Rows added or removed later raise collection notifications,
 * but each top-three list is a separate snapshot that does not follow them.
 */
using System.Collections.ObjectModel;
using System.Linq;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// The electricity production of eight countries by source.
    /// </summary>
    public class EnergyProductionDataSample : ObservableCollection<EnergyProductionDataItem>
    {
        /// <summary>
        /// Rows go in this fixed order, which is not sorted by total.
        /// </summary>
        public EnergyProductionDataSample()
        {
            Add(new EnergyProductionDataItem { Country = "China", Coal = 3800, Hydro = 870, Nuclear = 100, Gas = 90, Oil = 10 });
            Add(new EnergyProductionDataItem { Country = "USA", Coal = 1500, Hydro = 280, Nuclear = 800, Gas = 1250, Oil = 25 });
            Add(new EnergyProductionDataItem { Country = "Russia", Coal = 170, Hydro = 165, Nuclear = 180, Gas = 520, Oil = 10 });
            Add(new EnergyProductionDataItem { Country = "Japan", Coal = 300, Hydro = 80, Nuclear = 15, Gas = 400, Oil = 180 });
            Add(new EnergyProductionDataItem { Country = "India", Coal = 800, Hydro = 130, Nuclear = 33, Gas = 80, Oil = 25 });
            Add(new EnergyProductionDataItem { Country = "Canada", Coal = 60, Hydro = 380, Nuclear = 95, Gas = 65, Oil = 8 });
            Add(new EnergyProductionDataItem { Country = "Germany", Coal = 280, Hydro = 22, Nuclear = 100, Gas = 70, Oil = 7 });
            Add(new EnergyProductionDataItem { Country = "France", Coal = 25, Hydro = 64, Nuclear = 425, Gas = 24, Oil = 5 });
        }

        /// <summary>
        /// The three countries with the largest total production, largest first.
        /// </summary>
        public ObservableCollection<EnergyProductionDataItem> EnergyTop3Countries
        {
            // A new collection is built on every read. The sample totals give China 4870, USA 3855
            // and India 1068, so India edges out Russia at 1045. Equal totals keep insertion
            // order, and fewer than three rows return all of them.
            get { return new ObservableCollection<EnergyProductionDataItem>(this.OrderByDescending(c => c.Total).Take(3)); }
        }
    }
}
