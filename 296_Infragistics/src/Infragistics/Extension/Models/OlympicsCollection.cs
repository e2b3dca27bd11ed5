using System.Collections.ObjectModel;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A growing list of results, such as one country's results so far.
    /// </summary>
    public class OlympicsCollection : ObservableCollection<OlympicResult>
    {
    }
}
