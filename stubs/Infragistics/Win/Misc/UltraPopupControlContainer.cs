// Stand-in for the vendor control library (not its code): drops down a control (its PopupControl) below a drop-down button.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	public class UltraPopupControlContainer : Component, IPopupItemProvider
	{
		public UltraPopupControlContainer()
		{
		}

		public UltraPopupControlContainer(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public Control PopupControl { get; set; }

		/// <summary>Drops the popup control down below the owner control.</summary>
		public void Show(Control owner)
		{
			if (this.PopupControl == null)
				return;
			ToolStripDropDown dropDown = new ToolStripDropDown();
			// A popup control kept hidden on its form shows while it is dropped down.
			this.PopupControl.Visible = true;
			dropDown.Items.Add(new ToolStripControlHost(this.PopupControl));
			dropDown.Show(owner, new Point(0, owner.Height));
		}
	}
}
