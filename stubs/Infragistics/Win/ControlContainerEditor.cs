// Stand-in for the vendor control library (not its code): an editor showing values through a control.
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class ControlContainerEditor : EmbeddableEditorBase
	{
		/// <summary>The control drawn for the values (null: the value's text is shown).</summary>
		public Control RenderingControl { get; set; }

		/// <summary>The value the rendering control shows (a derived editor passes it to its control).</summary>
		protected virtual object RendererValue { get; set; }
	}
}
