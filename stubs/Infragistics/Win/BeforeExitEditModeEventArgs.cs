// Stand-in for the vendor control library (not its code): data for an editor's BeforeExitEditMode event.
using System.ComponentModel;

namespace Infragistics.Win
{
	public class BeforeExitEditModeEventArgs : CancelEventArgs
	{
	}
}
