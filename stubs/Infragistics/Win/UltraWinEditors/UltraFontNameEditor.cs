// Stand-in for the vendor control library (not its code): a combo editor listing the installed font names.
using System.Drawing;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraFontNameEditor : UltraComboEditor
	{
		public UltraFontNameEditor()
		{
			foreach (FontFamily family in FontFamily.Families)
				this.Items.Add(family.Name, family.Name);
		}
	}
}
