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
        public System.Collections.ObjectModel.Collection<MarkerType> MarkerTypes { get; } = new System.Collections.ObjectModel.Collection<MarkerType>();

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}
