// Stand-in for the vendor control library (not its code): the base of the appearance objects.
using System;

namespace Infragistics.Win
{
	[Serializable]
	public abstract class AppearanceBase
	{
	}
}
