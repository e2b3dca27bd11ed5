// Stand-in for the vendor control library (not its code): a dock manager (keeps its dock areas and settings; the docked windows are the docking area controls its host holds).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
	public class UltraDockManager : Component, ISupportInitialize
	{
		private readonly DockAreasCollection dockAreas = new DockAreasCollection();

		public UltraDockManager()
		{
		}

		public UltraDockManager(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public DockAreasCollection DockAreas
		{
			get { return this.dockAreas; }
		}

		public Control HostControl { get; set; }
		public WindowStyle WindowStyle { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
