// Stand-in for the vendor control library (not its code): a docked area of a dock manager (a group of panes along one edge of the host, or filling it).
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinDock
{
	public class DockAreaPane : DockableGroupPane
	{
		public System.Drawing.Point FloatingLocation { get; set; }
		public DockAreaPane(DockedLocation location, Guid id) : base(id)
		{
			this.DockedLocation = location;
		}

		public DockAreaPane(DockedLocation location) : this(location, Guid.NewGuid())
		{
		}

		public DockedLocation DockedLocation { get; set; }
		public Guid DockedBefore { get; set; }
		public Size UnfilledSize { get; set; }

		/// <summary>The dock manager the area belongs to.</summary>
		public UltraDockManager Owner { get; internal set; }
	}
}
