// Stand-in for the vendor control library (not its code): base of the panes of a dock manager (a control pane or a group of panes).
using System;
using System.Collections.Generic;
using System.Drawing;

namespace Infragistics.Win.UltraWinDock
{
	public abstract class DockablePaneBase
	{
		private readonly DockablePaneSettings settings = new DockablePaneSettings();

		protected DockablePaneBase(Guid id)
		{
			this.Id = id;
		}

		public Guid Id { get; private set; }
		public string Key { get; set; }
		private string text;

		/// <summary>The pane's caption; a change redraws the caption and tab that show it.</summary>
		public string Text
		{
			get { return this.text; }
			set
			{
				this.text = value;
				foreach (DockableControlPane pane in this.ControlPanes)
					if (pane.DockableWindow != null)
						pane.DockableWindow.Invalidate();
				UltraDockManager manager = this.Manager;
				WindowDockingArea area = manager != null ? manager.GetAreaControl(this.DockAreaPane) : null;
				if (area != null)
					area.Invalidate();
			}
		}
		private Size size;

		/// <summary>The pane's size; set on a dock area shown on the host, it sizes the area's docking area control.</summary>
		public Size Size
		{
			get { return this.size; }
			set
			{
				this.size = value;
				UltraDockManager manager = this.Manager;
				if (manager != null && this is DockAreaPane)
					manager.OnDockAreaSized((DockAreaPane)this);
			}
		}

		public DockablePaneSettings Settings
		{
			get { return this.settings; }
		}

		/// <summary>The group (or dock area) holding the pane; null for a dock area.</summary>
		public DockableGroupPane Parent { get; internal set; }

		/// <summary>The dock area at the top of the pane's parents (the pane itself for a dock area).</summary>
		public DockAreaPane DockAreaPane
		{
			get
			{
				for (DockablePaneBase pane = this; pane != null; pane = pane.Parent)
				{
					DockAreaPane area = pane as DockAreaPane;
					if (area != null)
						return area;
				}
				return null;
			}
		}

		public UltraDockManager Manager
		{
			get
			{
				DockAreaPane area = this.DockAreaPane;
				return area != null ? area.Owner : null;
			}
		}

		/// <summary>The control panes of the pane (itself, or those below a group).</summary>
		internal abstract IEnumerable<DockableControlPane> ControlPanes { get; }

		/// <summary>Whether something of the pane shows in its dock area (a control pane that is pinned, open and docked).</summary>
		internal abstract bool IsShownDocked { get; }

		public override string ToString()
		{
			return this.Text ?? this.Key ?? string.Empty;
		}
	}
}
