// Stand-in for the vendor control library (not its code): a combo editor listing the installed font names (drawn in their own fonts while its editor asks).
using System.Drawing;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraFontNameEditor : UltraComboEditor
	{
		public UltraFontNameEditor()
		{
			foreach (FontFamily family in FontFamily.Families)
				this.Items.Add(family.Name, family.Name);
			this.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
		}

		/// <summary>The control shows as a control does (by its type's name), not as the combo underneath.</summary>
		public override string ToString()
		{
			return this.GetType().FullName;
		}

		private readonly System.Collections.Generic.Dictionary<string, Font> fonts = new System.Collections.Generic.Dictionary<string, Font>();

		/// <summary>The list draws each font name, in its own font while the editor's ShowFontNamesInFont is on.</summary>
		protected override void OnDrawItem(System.Windows.Forms.DrawItemEventArgs e)
		{
			base.OnDrawItem(e);
			if (e.Index < 0 || e.Index >= ((System.Windows.Forms.ComboBox)this).Items.Count)
				return;
			string name = System.Convert.ToString(((System.Windows.Forms.ComboBox)this).Items[e.Index]);
			Font font = ((FontNameEditor)this.EditorOfButtons).ShowFontNamesInFont ? this.FontOf(name) : this.Font;
			e.DrawBackground();
			System.Windows.Forms.TextRenderer.DrawText(e.Graphics, name, font, e.Bounds, (e.State & System.Windows.Forms.DrawItemState.Selected) != 0 ? SystemColors.HighlightText : this.ForeColor,
				System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.NoPrefix | System.Windows.Forms.TextFormatFlags.EndEllipsis);
			e.DrawFocusRectangle();
		}

		/// <summary>The font of the name at the control's size, in the first style its family has.</summary>
		private Font FontOf(string name)
		{
			Font font;
			if (!this.fonts.TryGetValue(name, out font))
			{
				FontFamily family = new FontFamily(name);
				FontStyle style = System.Array.Find(new[] { FontStyle.Regular, FontStyle.Bold, FontStyle.Italic, FontStyle.Bold | FontStyle.Italic }, family.IsStyleAvailable);
				this.fonts[name] = font = new Font(family, this.Font.Size, style);
			}
			return font;
		}

		/// <summary>The fonts the list made go with the control.</summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				foreach (Font font in this.fonts.Values)
					font.Dispose();
				this.fonts.Clear();
			}
			base.Dispose(disposing);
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
