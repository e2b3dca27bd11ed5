// Stand-in for the vendor control library (not its code): the check box settings of a combo editor's list, with the check box's alignment.
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinEditors
{
	public class CheckedListSettings : EditorCheckedListSettings
	{
		private ContentAlignment checkBoxAlignment = ContentAlignment.MiddleLeft;

		internal override Enum CheckBoxStylePropId
		{
			get { return PropertyID.CheckBoxStyle; }
		}

		public ContentAlignment CheckBoxAlignment
		{
			get { return this.checkBoxAlignment; }
			set
			{
				if (value == this.checkBoxAlignment)
					return;
				this.checkBoxAlignment = value;
				this.OnChanged(PropertyID.CheckedListSettingsCheckBoxAlignment);
			}
		}

		public override void Reset()
		{
			base.Reset();
			this.CheckBoxAlignment = ContentAlignment.MiddleLeft;
		}
	}
}
