// Stand-in for the vendor control library (not its code): arguments of the calculator's button events.
using System;

namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
{
	public class CalculatorButtonEventArgs : EventArgs
	{
		public CalculatorButtonEventArgs(CalculatorButton button)
		{
			this.Button = button;
		}

		public CalculatorButton Button { get; private set; }
	}
}
