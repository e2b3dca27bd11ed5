// Stand-in for the vendor control library (not its code): an editor showing a value as a check box or radio button.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public abstract class ToggleEditorBase : EmbeddableEditorBase
	{
		/// <summary>Handler of a check editor's cancelable BeforeCheckStateChanged event.</summary>
		public delegate void BeforeCheckStateChangedHandler(object sender, System.ComponentModel.CancelEventArgs e);

		public GlyphType GlyphType { get; set; }
		public ContentAlignment CheckAlign { get; set; } = ContentAlignment.MiddleLeft;

		/// <summary>True and "true" give Checked, False and "false" give Unchecked, anything else Indeterminate.</summary>
		public CheckState GetOwnerCheckState(object value, EmbeddableEditorOwnerBase owner, object ownerContext)
		{
			if (value is CheckState)
				return (CheckState)value;
			bool result;
			if (value is bool)
				return (bool)value ? CheckState.Checked : CheckState.Unchecked;
			if (value != null && bool.TryParse(value.ToString(), out result))
				return result ? CheckState.Checked : CheckState.Unchecked;
			return CheckState.Indeterminate;
		}
	}
}
