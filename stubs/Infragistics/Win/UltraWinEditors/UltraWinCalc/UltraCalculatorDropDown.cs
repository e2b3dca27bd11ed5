// Stand-in for the vendor control library (not its code): a number editor with a calculator drop-down (a plain combo box).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
{
	public class UltraCalculatorDropDown : ComboBox, ISupportInitialize
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

		/// <summary>The calculator's buttons.</summary>
		public CalculatorButtonsCollection Buttons { get; } = new CalculatorButtonsCollection();

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
