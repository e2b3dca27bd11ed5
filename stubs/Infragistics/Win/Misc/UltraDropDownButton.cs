// Stand-in for the vendor control library (not its code): a button that drops down a popup menu tool of a toolbars manager.
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.Misc
{
	public class UltraDropDownButton : Button
	{
		public string PopupItemKey { get; set; }
		public UltraToolbarsManager PopupItemProvider { get; set; }
		public SplitButtonDisplayStyle Style { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }

		protected override void OnClick(EventArgs e)
		{
			base.OnClick(e);
			if (this.PopupItemProvider != null && this.PopupItemKey != null)
				this.PopupItemProvider.ShowPopup(this.PopupItemKey, this);
		}
	}
}
