// Stand-in for the vendor control library (not its code): the controls a tab strip shows for every tab.
using System.Collections.ObjectModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
	public class SharedControlsCollection : Collection<Control>
	{
		public void AddRange(Control[] controls)
		{
			foreach (Control control in controls)
				this.Add(control);
		}
	}
}
