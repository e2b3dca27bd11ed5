// Stand-in for the vendor control library (not its code): the property editor that shows a component's about box at design time.
using System.Drawing.Design;

namespace Infragistics.Shared
{
	public class AboutDialogEditor : UITypeEditor
	{
	}
}
