// Stand-in for the vendor's WPF control library (not its code): the geographic map control; draws nothing (WPF does not run under Mono).
using System.Windows;
using Infragistics.Controls.Charts;

namespace Infragistics.Controls.Maps
{
    public class XamGeographicMap : System.Windows.Controls.Control
    {
        public SeriesCollection Series { get; } = new SeriesCollection();

        public Visibility OverviewPlusDetailPaneVisibility { get; set; }

        /// <summary>The shown part of the world, in world units (0..1 each way, top left 0,0); keeps what is set.</summary>
        public Rect WindowRect { get; set; } = new Rect(0, 0, 1, 1);

        /// <summary>
        /// The window rectangle that shows a geographic rectangle (X longitude, Y latitude, in degrees).
        /// The stand-in scales longitude -180..180 and latitude 90..-90 linearly onto 0..1 (no map projection).
        /// </summary>
        public Rect GetZoomFromGeographic(Rect geographic)
        {
            double left = (geographic.X + 180.0) / 360.0;
            double top = (90.0 - (geographic.Y + geographic.Height)) / 180.0;
            return new Rect(left, top, geographic.Width / 360.0, geographic.Height / 180.0);
        }
    }
}
