// Stand-in for the vendor's WPF control library (not its code): a series of a chart or map, drawn from its items (WPF does not run under Mono).
using System.Collections;

namespace Infragistics.Controls.Charts
{
    public class Series : System.Windows.Controls.Control
    {
        /// <summary>The items the series shows; keeps what is set.</summary>
        public IEnumerable ItemsSource { get; set; }
    }
}
