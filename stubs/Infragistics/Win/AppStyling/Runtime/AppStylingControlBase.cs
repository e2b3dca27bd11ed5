// Stand-in for the vendor control library (not its code): base of the style editor's controls.
using System.Windows.Forms;

namespace Infragistics.Win.AppStyling.Runtime
{
	public class AppStylingControlBase : UserControl
	{
	}
}
