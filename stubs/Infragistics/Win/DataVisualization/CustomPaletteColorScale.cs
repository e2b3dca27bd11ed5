// Stand-in for the vendor control library (not its code): a colour scale spreading a palette of colours over a value range.
using System.Collections.ObjectModel;
using System.Drawing;

namespace Infragistics.Win.DataVisualization
{
    public class CustomPaletteColorScale : ColorScale
    {
        public ObservableCollection<Color> Palette { get; set; } = new ObservableCollection<Color>();
        public ColorScaleInterpolationMode InterpolationMode { get; set; }
        public double MinimumValue { get; set; } = double.NaN;
        public double MaximumValue { get; set; } = double.NaN;
    }
}
