// Stand-in for the vendor control library (not its code): how a calendar's owners are bound to a data source.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public class OwnersDataBinding
	{
		public Control BindingContextControl { get; set; }
	}
}
