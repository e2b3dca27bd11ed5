// Stand-in for the vendor control library (not its code): the pie chart control, keeping its data source and settings.
using System;
using System.Windows.Forms;
using Infragistics.Portable.Components.UI;

namespace Infragistics.Win.DataVisualization
{
    public class UltraPieChart : Control
    {
        private IndexCollection explodedSlices = new IndexCollection();

        public object DataSource { get; set; }
        public string LabelMemberPath { get; set; }
        public string ValueMemberPath { get; set; }
        public bool ShowDefaultTooltip { get; set; }
        public bool AllowSliceExplosion { get; set; }
        public Visibility LeaderLineVisibility { get; set; }
        public double FontSize { get; set; }
        public LegendBase Legend { get; set; }
        public double ExplodedRadius { get; set; }
        public double StartAngle { get; set; }
        public double RadiusFactor { get; set; }
        public LabelsPosition LabelsPosition { get; set; }
        public double LabelExtent { get; set; }
        public double LeaderLineMargin { get; set; }
        public LeaderLineType LeaderLineType { get; set; }

        /// <summary>Raised for each slice label before it is shown.</summary>
        public event EventHandler<FormatLabelEventArgs> FormatLabel;

        /// <summary>Tells the chart that a setting its drawing depends on changed; it redraws.</summary>
        public void StyleUpdated()
        {
            this.Invalidate();
        }

        public IndexCollection ExplodedSlices
        {
            get { return this.explodedSlices; }
            set { this.explodedSlices = value ?? new IndexCollection(); }
        }

        public event EventHandler<SliceClickEventArgs> SliceClick;

        // A click on the slice at index: handlers may change IsExploded, which the exploded slices then follow.
        protected virtual void OnSliceClick(SliceClickEventArgs e)
        {
            EventHandler<SliceClickEventArgs> handler = this.SliceClick;
            if (handler != null)
                handler(this, e);
            if (!this.AllowSliceExplosion)
                return;
            if (e.IsExploded && !this.explodedSlices.Contains(e.Index))
                this.explodedSlices.Add(e.Index);
            else if (!e.IsExploded)
                this.explodedSlices.Remove(e.Index);
        }
    }
}
