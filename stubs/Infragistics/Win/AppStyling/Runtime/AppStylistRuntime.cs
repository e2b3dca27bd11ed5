// Stand-in for the vendor control library (not its code): opens the runtime application styling editor.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.AppStyling.Runtime
{
	/// <summary>The stand-in's editor is an empty modal window with the caption asked for (no styling is edited).</summary>
	public class AppStylistRuntime : Component
	{
		public AppStylistRuntime()
		{
		}

		public AppStylistRuntime(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public void ShowRuntimeApplicationStylingEditor(IWin32Window owner, string caption)
		{
			using (Form editor = new Form())
			{
				editor.Text = caption;
				editor.StartPosition = FormStartPosition.CenterParent;
				editor.ShowDialog(owner);
			}
		}
	}
}
