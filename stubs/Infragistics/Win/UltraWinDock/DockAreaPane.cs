// Stand-in for the vendor control library (not its code): a docked area holding dockable panes.
using System;

namespace Infragistics.Win.UltraWinDock
{
	public class DockAreaPane : DockablePaneBase
	{
		private readonly DockablePanesCollection panes = new DockablePanesCollection();

		public DockAreaPane(DockedLocation location, Guid id) : base(id)
		{
			this.DockedLocation = location;
		}

		public DockedLocation DockedLocation { get; set; }
		public ChildPaneStyle ChildPaneStyle { get; set; }

		public DockablePanesCollection Panes
		{
			get { return this.panes; }
		}
	}
}
