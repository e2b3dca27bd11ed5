// Stand-in for the vendor control library (not its code): a tabbed MDI manager (keeps its settings; the MDI children stay ordinary MDI windows).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class UltraTabbedMdiManager : Component, ISupportInitialize
	{
		public MdiTabGroupSettings TabGroupSettings { get; } = new MdiTabGroupSettings();
		public UltraTabbedMdiManager()
		{
		}

		public UltraTabbedMdiManager(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public Form MdiParent { get; set; }
		public ViewStyle ViewStyle { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
