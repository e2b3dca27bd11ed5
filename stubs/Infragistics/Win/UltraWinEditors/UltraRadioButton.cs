// Stand-in for the vendor control library (not its code): a radio button (checking it raises CheckedChanged; buttons in one container exclude each other).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraRadioButton : RadioButton, ISupportInitialize
	{
		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
