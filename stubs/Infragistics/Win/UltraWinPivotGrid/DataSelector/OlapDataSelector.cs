// Stand-in for the vendor control library (not its code): the pane that lists a pivot data source's hierarchies and measures (a plain user control).
using System.Windows.Forms;
using Infragistics.Olap;

namespace Infragistics.Win.UltraWinPivotGrid.DataSelector
{
	public class OlapDataSelector : UserControl
	{
		public OlapDataSource DataSource { get; set; }
		public bool ShowDimensions { get; set; }
		public bool ShowMeasures { get; set; }
	}
}
