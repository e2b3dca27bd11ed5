// Stand-in for the vendor control library (not its code): a calculator control (a plain control that keeps its value).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
{
	public class UltraCalculator : Control, ISupportInitialize
	{
		/// <summary>Raised after a calculator button was pressed (the stand-in computes nothing itself).</summary>
		public event System.EventHandler<CalculatorButtonEventArgs> AfterButtonClicked;

		protected virtual void OnAfterButtonClicked(CalculatorButtonEventArgs e)
		{
			if (this.AfterButtonClicked != null)
				this.AfterButtonClicked(this, e);
		}

		/// <summary>The number the display shows (its text as a number when it is one, else the text).</summary>
		public object DisplayValue
		{
			get
			{
				decimal number;
				return decimal.TryParse(this.Text, out number) ? (object)number : this.Text;
			}
		}

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
