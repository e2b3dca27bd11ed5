// Stand-in for the vendor control library (not its code): the doughnut chart control, keeping its ring series and settings.
using System;
using System.Collections.ObjectModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraDoughnutChart : Control
    {
        public Collection<RingSeries> Series { get; } = new Collection<RingSeries>();
        public bool AllowSliceExplosion { get; set; }
        public double InnerExtent { get; set; }

        public event DoughnutSliceClickEventHandler SliceClick;

        protected virtual void OnSliceClick(DoughnutSliceClickEventArgs e)
        {
            DoughnutSliceClickEventHandler handler = this.SliceClick;
            if (handler != null)
                handler(this, e);
        }
    }
}
