// Stand-in for the vendor control library (not its code): the panel that holds an expandable group box's controls.
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	public class UltraExpandableGroupBoxPanel : Panel
	{
	}
}
