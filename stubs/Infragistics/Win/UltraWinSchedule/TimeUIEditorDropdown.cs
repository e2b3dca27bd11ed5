// Stand-in for the vendor control library (not its code): the property grid's editor of a time of day (the stand-in edits it as text, through the property's converter).
using System.ComponentModel;
using System.Drawing.Design;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeUIEditorDropdown : UITypeEditor
	{
		public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
		{
			return UITypeEditorEditStyle.None;
		}
	}
}
