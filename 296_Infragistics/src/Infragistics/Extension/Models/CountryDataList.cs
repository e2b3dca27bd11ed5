using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// The countries WorldDataProvider reads, in file order.
    /// </summary>
    public class CountryDataList : List<Country>
    {
    }
}
