// Stand-in for the vendor control library (not its code): an item of a context menu manager's menu.
using System.Windows.Forms;

namespace Infragistics.Win.IGControls
{
	public class ContextMenuItem : MenuItem
	{
		public ContextMenuItem(string text) : base(text)
		{
		}

		public bool IsSeparator
		{
			get { return this.Text == "-"; }
		}
	}
}
