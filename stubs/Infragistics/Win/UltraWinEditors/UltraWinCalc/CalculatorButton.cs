// Stand-in for the vendor control library (not its code): a button of a calculator, made for a key code.
namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
{
	public class CalculatorButton
	{
		public CalculatorButton(int keyCode)
		{
			this.KeyCode = keyCode;
		}

		public int KeyCode { get; private set; }
		public string Text { get; set; }
		public string Key { get; set; }
		/// <summary>The key (and alternate key) that press the button.</summary>
		public int KeyCodeValue { get; set; }
		public int KeyCodeAlternateValue { get; set; }
	}
}
