/*
 * Six fixed department rows, each with a budget and a spending figure, filled in the constructor
 * in a fixed order.
 */
using System.Collections.ObjectModel;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// The budget and spending of six departments. Each label is used once.
    /// </summary>
    public class FinancialDataCollection : ObservableCollection<FinancialDataPoint>
    {
        /// <summary>
        /// Spending can exceed budget: Sales spends 82000 against 75000 and Support 43000 against
        /// 40000, so any difference taken from these rows may be negative.
        /// </summary>
        public FinancialDataCollection()
        {
            Add(new FinancialDataPoint { Label = "Administration", Budget = 60000, Spending = 54000 });
            Add(new FinancialDataPoint { Label = "Sales", Budget = 75000, Spending = 82000 });
            Add(new FinancialDataPoint { Label = "Marketing", Budget = 50000, Spending = 47500 });
            Add(new FinancialDataPoint { Label = "Development", Budget = 120000, Spending = 110000 });
            Add(new FinancialDataPoint { Label = "Support", Budget = 40000, Spending = 43000 });
            Add(new FinancialDataPoint { Label = "IT", Budget = 35000, Spending = 30500 });
        }
    }
}
