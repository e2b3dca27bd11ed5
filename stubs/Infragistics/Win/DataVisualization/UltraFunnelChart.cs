// Stand-in for the vendor control library (not its code): the funnel chart control, keeping its data source and settings.
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Portable.Components.UI;

namespace Infragistics.Win.DataVisualization
{
    /// <summary>
    /// Only keeps its settings and draws nothing, unlike the library control, which draws the
    /// funnel from DataSource.
    /// </summary>
    public class UltraFunnelChart : Control, ISupportInitialize
    {
        public object DataSource { get; set; }
        public string ValueMemberPath { get; set; }
        public string InnerLabelMemberPath { get; set; }
        public string OuterLabelMemberPath { get; set; }
        public Visibility InnerLabelVisibility { get; set; }
        public Visibility OuterLabelVisibility { get; set; }
        public bool UseBezierCurve { get; set; }
        public bool UseUnselectedStyle { get; set; }
        public int TransitionDuration { get; set; }
        public bool IsInverted { get; set; }
        public double FontSize { get; set; }
        public Point UpperBezierControlPoint { get; set; }
        public Point LowerBezierControlPoint { get; set; }
        public bool AllowSliceSelection { get; set; }
        public FunnelSliceDisplay FunnelSliceDisplay { get; set; }
        public SliceStyle UnselectedSliceStyle { get; } = new SliceStyle();

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}
