// Stand-in for the vendor control library (not its code): a dockable pane showing one control (in the dockable window that holds the control); it may be unpinned, closed or floating.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class DockableControlPane : DockablePaneBase
	{
		private bool pinned = true;
		private bool closed;

		public DockableControlPane(Guid id, Guid floatingParentId, int floatingIndex, Guid dockedParentId, int dockedIndex) : base(id)
		{
		}

		public DockableControlPane() : base(Guid.NewGuid())
		{
		}

		public DockableControlPane(Control control) : base(Guid.NewGuid())
		{
			this.Control = control;
		}

		public Control Control { get; set; }
		public Rectangle OriginalControlBounds { get; set; }
		public Size MinimumSize { get; set; }
		public Size FlyoutSize { get; set; }
		public Icon MdiChildIcon { get; set; }

		/// <summary>The window holding the pane's control.</summary>
		public DockableWindow DockableWindow
		{
			get { return this.Control != null ? this.Control.Parent as DockableWindow : null; }
		}

		/// <summary>False: the pane is unpinned (shown as a tab on its side, sliding out when the tab is clicked).</summary>
		public bool Pinned
		{
			get { return this.pinned; }
			set
			{
				if (this.pinned == value)
					return;
				this.pinned = value;
				UltraDockManager manager = this.Manager;
				if (manager != null)
					manager.OnPaneStateChanged(this);
			}
		}

		public bool Closed
		{
			get { return this.closed; }
			set
			{
				if (this.closed == value)
					return;
				this.closed = value;
				UltraDockManager manager = this.Manager;
				if (manager != null)
					manager.OnPaneStateChanged(this);
			}
		}

		/// <summary>Whether the pane shows in a floating window of its own.</summary>
		public bool IsFloating { get; internal set; }

		public void Close()
		{
			this.Closed = true;
		}

		public void Show()
		{
			this.Closed = false;
		}

		public void Pin()
		{
			this.Pinned = true;
		}

		public void Unpin()
		{
			this.Pinned = false;
		}

		/// <summary>Shows the pane (a pane of a tab group becomes its selected tab) and focuses its control (the dock manager then raises PaneActivate).</summary>
		public void Activate()
		{
			UltraDockManager manager = this.Manager;
			DockableGroupPane group = this.Parent;
			if (manager != null && group != null && (group.ChildPaneStyle == ChildPaneStyle.TabGroup || group.ChildPaneStyle == ChildPaneStyle.SlidingGroup)
				&& group.SelectedTabIndex != group.Panes.IndexOf(this) && this.IsShownDocked)
			{
				group.SelectedTabIndex = group.Panes.IndexOf(this);
				manager.PerformLayout();
			}
			if (this.Control != null && this.Control.CanFocus)
				this.Control.Focus();
			if (manager != null)
				manager.OnPaneEntered(this);
		}

		internal override IEnumerable<DockableControlPane> ControlPanes
		{
			get { yield return this; }
		}

		internal override bool IsShownDocked
		{
			get { return this.pinned && !this.closed && !this.IsFloating; }
		}
	}
}
