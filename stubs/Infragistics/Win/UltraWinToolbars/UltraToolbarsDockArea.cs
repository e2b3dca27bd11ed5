// Stand-in for the vendor control library (not its code): the strip along a form edge where toolbars dock (empty here: no toolbars are shown).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbarsDockArea : Control
	{
		private DockedPosition dockedPosition;

		public DockedPosition DockedPosition
		{
			get { return this.dockedPosition; }
			set
			{
				this.dockedPosition = value;
				switch (value)
				{
					case DockedPosition.Left: this.Dock = DockStyle.Left; break;
					case DockedPosition.Right: this.Dock = DockStyle.Right; break;
					case DockedPosition.Bottom: this.Dock = DockStyle.Bottom; break;
					default: this.Dock = DockStyle.Top; break;
				}
			}
		}

		public int InitialResizeAreaExtent { get; set; }
		public UltraToolbarsManager ToolbarsManager { get; set; }
	}
}
