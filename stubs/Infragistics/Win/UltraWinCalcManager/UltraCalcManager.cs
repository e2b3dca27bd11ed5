// Stand-in for the vendor control library (not its code): the component that evaluates formulas of the controls on a form.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinCalcManager
{
	public class UltraCalcManager : Component, ISupportInitialize
	{
		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}

		public UltraCalcManager()
		{
		}

		public UltraCalcManager(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>The form or control whose controls' formulas the manager evaluates (the stand-in only keeps it).</summary>
		public System.Windows.Forms.Control ContainingControl { get; set; }
	}
}
