// Stand-in for the vendor control library (not its code): an editor that shows cells through a hosted control.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraControlContainerEditor : Component, ISupportInitialize
	{
		public UltraControlContainerEditor()
		{
		}

		public UltraControlContainerEditor(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public Control ContainingControl { get; set; }
		public Control EditingControl { get; set; }
		public Control RenderingControl { get; set; }
		public string RenderingControlPropertyName { get; set; }
		public string EditingControlPropertyName { get; set; }
		public EnterEditModeMouseBehavior EnterEditModeMouseBehavior { get; set; }
		public string Name { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
