// Stand-in for the vendor control library (not its code): the category chart control, keeping its data and callout settings.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    /// <summary>
    /// Only stores the chart's settings and has no painting of its own, so the data, callouts, axes
    /// and transitions are kept but nothing is drawn, unlike the library control, which plots
    /// DataSource.
    /// </summary>
    public class UltraCategoryChart : Control, ISupportInitialize
    {
        public object DataSource { get; set; }
        public bool CalloutsVisible { get; set; }
        public object CalloutsDataSource { get; set; }
        public string CalloutsContentMemberPath { get; set; }
        public string CalloutsLabelMemberPath { get; set; }
        public string CalloutsXMemberPath { get; set; }
        public string CalloutsYMemberPath { get; set; }
        public CategoryChartType ChartType { get; set; }
        public CrosshairsDisplayMode CrosshairsDisplayMode { get; set; }
        public bool CrosshairsSnapToData { get; set; }
        public bool CrosshairsAnnotationEnabled { get; set; }
        public string YAxisTitle { get; set; }
        public double YAxisTitleAngle { get; set; }
        public double YAxisTitleFontSize { get; set; }
        public double YAxisTitleLeftMargin { get; set; }
        public double YAxisTitleRightMargin { get; set; }
        public Infragistics.Portable.Components.UI.VerticalAlignment YAxisTitleAlignment { get; set; }
        public Infragistics.Portable.Components.UI.Visibility XAxisLabelVisibility { get; set; }
        public Infragistics.Portable.Components.UI.Visibility YAxisLabelVisibility { get; set; }
        public double XAxisLabelAngle { get; set; }
        public double YAxisLabelAngle { get; set; }
        public double XAxisLabelFontSize { get; set; }
        public double YAxisLabelFontSize { get; set; }
        public double XAxisLabelTopMargin { get; set; }
        public double XAxisLabelBottomMargin { get; set; }
        public double YAxisLabelLeftMargin { get; set; }
        public double YAxisLabelRightMargin { get; set; }
        public Brush XAxisLabelTextColor { get; set; }
        public Brush YAxisLabelTextColor { get; set; }
        public string Title { get; set; }
        public string Subtitle { get; set; }
        public string XAxisTitle { get; set; }
        public string XAxisLabel { get; set; }

        /// <summary>Properties of the data items that are not charted.</summary>
        public string[] ExcludedProperties { get; set; }
        public double YAxisInterval { get; set; }
        public double XAxisMinorInterval { get; set; }
        public double YAxisMinorInterval { get; set; }
        public Brush XAxisMajorStroke { get; set; }
        public Brush XAxisMinorStroke { get; set; }
        public Brush YAxisMajorStroke { get; set; }
        public Brush YAxisMinorStroke { get; set; }
        public double XAxisMajorStrokeThickness { get; set; }
        public double XAxisMinorStrokeThickness { get; set; }
        public double YAxisMajorStrokeThickness { get; set; }
        public double YAxisMinorStrokeThickness { get; set; }
        public double XAxisTickLength { get; set; }
        public double YAxisTickLength { get; set; }
        public double XAxisTickStrokeThickness { get; set; }
        public double YAxisTickStrokeThickness { get; set; }
        public Brush XAxisTickStroke { get; set; }
        public Brush YAxisTickStroke { get; set; }
        public CategoryTransitionInMode TransitionInMode { get; set; }
        public TransitionInSpeedType TransitionInSpeedType { get; set; }

        /// <summary>Milliseconds the series take to come in.</summary>
        public int TransitionInDuration { get; set; }
        public bool IsTransitionInEnabled { get; set; }

        /// <summary>Milliseconds a change of the data takes to show.</summary>
        public int TransitionDuration { get; set; }
        public System.Collections.ObjectModel.Collection<MarkerType> MarkerTypes { get; } = new System.Collections.ObjectModel.Collection<MarkerType>();

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}
