// Stand-in for the vendor's WPF control library (not its code): the series of a chart or map; holds what is added.
using System.Collections.ObjectModel;

namespace Infragistics.Controls.Charts
{
    public class SeriesCollection : ObservableCollection<Series>
    {
    }
}
