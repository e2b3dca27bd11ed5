// Stand-in for the vendor control library (not its code): a menu item of an IGContextMenu (a Windows Forms menu item with a tag).
using System;

namespace Infragistics.Win.IGControls
{
	public class IGMenuItem : System.Windows.Forms.MenuItem
	{
		public IGMenuItem(string text) : base(text)
		{
		}

		public IGMenuItem(string text, EventHandler onClick) : base(text, onClick)
		{
		}
	}
}
