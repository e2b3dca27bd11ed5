// Stand-in for the vendor control library (not its code): the geographic map control, keeping its series and imagery.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraGeographicMap : Control, ISupportInitialize
    {
        public Collection<Series> Series { get; } = new Collection<Series>();

        public GeographicMapImagery BackgroundContent { get; private set; }

        public Point CrosshairPoint { get; set; }
        public ModifierKeys DragModifier { get; set; }
        public Rectangle PreviewRect { get; set; }
        public double WindowRectMinWidth { get; set; }
        public Rectangle WorldRect { get; set; }
        public bool Zoomable { get; set; }
        public double TitleFontSize { get; set; }
        /// <summary>The part of the world shown (fractions of the world rectangle).</summary>
        public Rectangle WindowRect { get; set; }
        public System.Guid XAxisId { get; set; }
        public System.Guid YAxisId { get; set; }

        public void SetImagery(GeographicMapImagery imagery)
        {
            this.BackgroundContent = imagery;
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}
