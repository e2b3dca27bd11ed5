// Stand-in for the vendor control library (not its code): base of the panes of a dock manager.
using System;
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
		public string Text { get; set; }
		public Size Size { get; set; }

		public DockablePaneSettings Settings
		{
			get { return this.settings; }
		}
	}
}
