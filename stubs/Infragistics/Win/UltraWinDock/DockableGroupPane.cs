// Stand-in for the vendor control library (not its code): a group of dockable panes (split side by side, one above the other, or shown one at a time through tabs).
using System;
using System.Collections.Generic;
using System.Linq;

namespace Infragistics.Win.UltraWinDock
{
	public class DockableGroupPane : DockablePaneBase
	{
		private readonly DockablePanesCollection panes;
		private readonly DockableGroupSettings groupSettings = new DockableGroupSettings();
		private readonly DockablePaneSettings defaultPaneSettings = new DockablePaneSettings();

		public DockableGroupPane(Guid id, Guid floatingParentId, int floatingIndex, Guid dockedParentId, int dockedIndex) : this(id)
		{
		}

		public DockableGroupPane() : this(Guid.NewGuid())
		{
		}

		internal DockableGroupPane(Guid id) : base(id)
		{
			this.panes = new DockablePanesCollection(this);
		}

		public ChildPaneStyle ChildPaneStyle { get; set; }

		public DockablePanesCollection Panes
		{
			get { return this.panes; }
		}

		/// <summary>The child shown by a tab group.</summary>
		public int SelectedTabIndex { get; set; }

		public DockableGroupSettings GroupSettings
		{
			get { return this.groupSettings; }
		}

		public DockablePaneSettings DefaultPaneSettings
		{
			get { return this.defaultPaneSettings; }
		}

		internal override IEnumerable<DockableControlPane> ControlPanes
		{
			get { return this.panes.SelectMany(p => p.ControlPanes); }
		}

		internal override bool IsShownDocked
		{
			get { return this.panes.Any(p => p.IsShownDocked); }
		}
	}
}
