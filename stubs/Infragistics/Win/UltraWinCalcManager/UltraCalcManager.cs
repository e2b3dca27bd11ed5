// Stand-in for the vendor control library (not its code): the component that evaluates formulas of the controls on a form.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinCalcManager
{
	public class UltraCalcManager : Component
	{
		public UltraCalcManager()
		{
		}

		public UltraCalcManager(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}
	}
}
