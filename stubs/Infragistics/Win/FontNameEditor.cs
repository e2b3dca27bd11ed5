// Stand-in for the vendor control library (not its code): an editor that picks a font name from a list (plain: the list starts empty).
namespace Infragistics.Win
{
	public class FontNameEditor : EditorWithCombo
	{
		private ValueList valueList;

		public ValueList ValueList
		{
			get { return this.valueList ?? (this.valueList = new ValueList()); }
		}

		/// <summary>Whether each font name is drawn in its own font (on until set off).</summary>
		public bool ShowFontNamesInFont { get; set; } = true;
	}
}
