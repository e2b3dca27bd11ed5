// Stand-in for the vendor control library (not its code): one ring of a doughnut chart, keeping its data source and settings.
namespace Infragistics.Win.DataVisualization
{
    public class RingSeries
    {
        public object DataSource { get; set; }
        public string LabelMemberPath { get; set; }
        public string ValueMemberPath { get; set; }
        public LabelsPosition LabelsPosition { get; set; }
        public bool ShowDefaultTooltip { get; set; }
        public double LabelExtent { get; set; }
        public double RadiusFactor { get; set; }
        public double StartAngle { get; set; }
        public OthersCategoryType OthersCategoryType { get; set; }
        public string OthersCategoryText { get; set; }
        public double OthersCategoryThreshold { get; set; }
        public Infragistics.Portable.Components.UI.Visibility LeaderLineVisibility { get; set; }
        public LegendBase Legend { get; set; }
    }
}
