// Stand-in for the vendor control library (not its code): base of the library's non-visual components.
using System.ComponentModel;

namespace Infragistics.Win
{
	public abstract class UltraComponentBase : Component
	{
	}
}
