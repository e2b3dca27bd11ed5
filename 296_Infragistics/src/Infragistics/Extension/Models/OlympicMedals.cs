using System.Collections.ObjectModel;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A country's results, one per games, in the order of OlympicsData.Olympics.
    /// </summary>
    public class OlympicMedals : ObservableCollection<OlympicResult>
    {
    }
}
