// Stand-in for the vendor control library (not its code): a button that drops down a popup menu tool of a toolbars manager.
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.Misc
{
	public class UltraDropDownButton : Button
	{
		public string PopupItemKey { get; set; }
		public IPopupItemProvider PopupItemProvider { get; set; }
		public SplitButtonDisplayStyle Style { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		public Appearance PressedAppearance { get; set; } = new Appearance();
		public UIElementButtonStyle ButtonStyle { get; set; }
		public System.Drawing.Size ImageSize { get; set; }
		public System.Drawing.Color BackColorInternal { get; set; }

		/// <summary>The space around the button's content (a size, not a WinForms Padding).</summary>
		public new System.Drawing.Size Padding { get; set; }

		protected override void OnClick(EventArgs e)
		{
			base.OnClick(e);
			UltraToolbarsManager toolbarsManager = this.PopupItemProvider as UltraToolbarsManager;
			if (toolbarsManager != null && this.PopupItemKey != null)
				toolbarsManager.ShowPopup(this.PopupItemKey, this);
			UltraPopupControlContainer container = this.PopupItemProvider as UltraPopupControlContainer;
			if (container != null)
				container.Show(this);
		}
	}
}
