// Stand-in for the vendor control library (not its code): the data chart control, keeping its axes, series and settings.
using System.Collections.ObjectModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraDataChart : Control, System.ComponentModel.ISupportInitialize
    {
        public Collection<Axis> Axes { get; } = new Collection<Axis>();
        public Collection<Brush> Brushes { get; } = new Collection<Brush>();
        public Collection<Brush> Outlines { get; } = new Collection<Brush>();
        public Collection<Brush> MarkerBrushes { get; } = new Collection<Brush>();
        public Collection<Brush> MarkerOutlines { get; } = new Collection<Brush>();
        public Point CrosshairPoint { get; set; }
        public Rectangle PreviewRect { get; set; }
        public double TitleFontSize { get; set; }

        /// <summary>How long, in milliseconds, a series takes to show or drop its highlight.</summary>
        public int HighlightingTransitionDuration { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        public SeriesCollection Series { get; } = new SeriesCollection();
        public Brush PlotAreaBackground { get; set; }
        public Brush DefaultAxisMajorStroke { get; set; }
        public bool VerticalZoomable { get; set; }
        public bool HorizontalZoomable { get; set; }
        public string Title { get; set; }
        public string Subtitle { get; set; }

        /// <summary>The shown share of the plot's width and height (1 when not zoomed in).</summary>
        public double WindowScaleHorizontal { get; set; } = 1;
        public double WindowScaleVertical { get; set; } = 1;

        /// <summary>The shown window's left and top edge as a share of the plot (0 at the left and top).</summary>
        public double WindowPositionHorizontal { get; set; }
        public double WindowPositionVertical { get; set; }

        /// <summary>The shown window as a share of the plot: its position and scale.</summary>
        public Rectangle WindowRect
        {
            get { return new Rectangle(this.WindowPositionHorizontal, this.WindowPositionVertical, this.WindowScaleHorizontal, this.WindowScaleVertical); }
            set
            {
                this.WindowPositionHorizontal = value.X;
                this.WindowPositionVertical = value.Y;
                this.WindowScaleHorizontal = value.Width;
                this.WindowScaleVertical = value.Height;
            }
        }

        public InteractionState DefaultInteraction { get; set; }
        public ModifierKeys DragModifier { get; set; }
        public ModifierKeys PanModifier { get; set; }

        /// <summary>Lets the axes work out their ranges afresh (the stand-in keeps no computed ranges, so there is nothing to drop).</summary>
        public void ResetAxes()
        {
        }

        /// <summary>Saves the chart's image (as drawn) to a file in the given format.</summary>
        public void SaveTo(string fileName, System.Drawing.Imaging.ImageFormat format)
        {
            using (System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(System.Math.Max(1, this.Width), System.Math.Max(1, this.Height)))
            {
                this.DrawToBitmap(bitmap, new System.Drawing.Rectangle(0, 0, bitmap.Width, bitmap.Height));
                bitmap.Save(fileName, format);
            }
        }

        /// <summary>Shows the whole plot again.</summary>
        public void ResetZoom()
        {
            this.WindowScaleHorizontal = 1;
            this.WindowScaleVertical = 1;
        }
    }
}
