// Stand-in for the vendor control library (not its code): the buttons of a calculator.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
{
	public class CalculatorButtonsCollection : Collection<CalculatorButton>
	{
		public void AddRange(CalculatorButton[] buttons)
		{
			foreach (CalculatorButton button in buttons)
				this.Add(button);
		}
	}
}
