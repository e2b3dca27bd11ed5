// Stand-in for the vendor control library (not its code): base of the library's non-visual components.
using System.ComponentModel;

namespace Infragistics.Win
{
	public abstract class UltraComponentBase : Component
	{
		/// <summary>A plain stand-in: property changes are not passed on to anyone.</summary>
		protected void NotifyPropChange(System.Enum propId)
		{
		}

		protected void NotifyPropChange(System.Enum propId, Infragistics.Shared.PropChangeInfo trigger)
		{
		}
	}
}
