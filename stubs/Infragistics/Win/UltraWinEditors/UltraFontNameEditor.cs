// Stand-in for the vendor control library (not its code): a combo listing the installed font names.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraFontNameEditor : ComboBox, System.ComponentModel.ISupportInitialize
	{
		public UltraFontNameEditor()
		{
			foreach (FontFamily family in FontFamily.Families)
				this.Items.Add(family.Name);
		}

		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
