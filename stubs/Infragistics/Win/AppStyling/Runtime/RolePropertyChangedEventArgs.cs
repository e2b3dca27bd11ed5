// Stand-in for the vendor control library (not its code): data of a change to a style role's property in the style editor.
using System;

namespace Infragistics.Win.AppStyling.Runtime
{
	public class RolePropertyChangedEventArgs : EventArgs
	{
	}
}
