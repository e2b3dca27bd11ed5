// Stand-in for the vendor's WPF control library (not its code): a map series of markers at its items' latitude and longitude (WPF does not run under Mono).
using Infragistics.Controls.Charts;

namespace Infragistics.Controls.Maps
{
    public class GeographicSymbolSeries : Series
    {
        public string LatitudeMemberPath { get; set; }
        public string LongitudeMemberPath { get; set; }
        public MarkerType MarkerType { get; set; }
        public System.Windows.Media.Brush MarkerBrush { get; set; }
    }
}
