// Stand-in for the vendor control library (not its code): the panel a control container group of an explorer bar shows.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarContainerControl : Panel
	{
		/// <summary>A control added lays the bar out again (a group shows a container made on use once it holds controls).</summary>
		protected override void OnControlAdded(ControlEventArgs e)
		{
			base.OnControlAdded(e);
			if (this.Parent != null)
			{
				this.Parent.PerformLayout();
				this.Parent.Invalidate();
			}
		}
	}
}
