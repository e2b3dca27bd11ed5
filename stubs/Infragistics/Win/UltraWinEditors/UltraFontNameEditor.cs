// Stand-in for the vendor control library (not its code): a combo editor listing the installed font names.
using System.Drawing;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraFontNameEditor : UltraComboEditor
	{
		public UltraFontNameEditor()
		{
			foreach (FontFamily family in FontFamily.Families)
				this.Items.Add(family.Name, family.Name);
		}

		private FontNameEditor fontNameEditor;

		/// <summary>The editor the buttons act on: a font name editor whose list holds the control's font names (selecting in it selects in the control).</summary>
		internal override EmbeddableEditorBase EditorOfButtons
		{
			get
			{
				if (this.fontNameEditor == null)
				{
					this.fontNameEditor = new FontNameEditor();
					this.fontNameEditor.Host(this, () => this.Value, v => this.Value = v);
					foreach (ValueListItem item in this.Items)
						this.fontNameEditor.ValueList.ValueListItems.Add(item.DataValue, item.DisplayText);
					this.fontNameEditor.ValueList.Combo = this;
				}
				return this.fontNameEditor;
			}
		}
	}
}
