// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a font name editor.
using System.Drawing;
using System.Linq;

namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells are edited in a combo listing the machine's font names; the name picked (or typed) is written back, text that names no font is refused.</summary>
	public class UltraFontNameEditorColumn : UltraColumnBase
	{
		private readonly ValueList fontNames = new ValueList();

		public UltraFontNameEditorColumn()
			: base(new FontNameCell())
		{
			// Mono names a family once for each of its widths and weights (DejaVu Sans Condensed as DejaVu Sans).
			foreach (string name in FontFamily.Families.Select(family => family.Name).Distinct())
				this.fontNames.ValueListItems.Add(name, name);
		}

		internal override IValueList ItemList
		{
			get { return this.fontNames; }
		}
	}
}
