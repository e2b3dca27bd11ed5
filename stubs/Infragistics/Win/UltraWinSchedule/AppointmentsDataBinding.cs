// Stand-in for the vendor control library (not its code): how a calendar's appointments are bound to a data source.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentsDataBinding
	{
		public Control BindingContextControl { get; set; }
	}
}
