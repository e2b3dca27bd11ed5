// Stand-in for the vendor control library (not its code): the category chart control, keeping its data and callout settings.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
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
        public System.Collections.ObjectModel.Collection<MarkerType> MarkerTypes { get; } = new System.Collections.ObjectModel.Collection<MarkerType>();

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}
