// Stand-in for the vendor control library (not its code): the ribbon customization dialog: a tab for the ribbon, one for the quick access toolbar (each with its customization control), and OK/Cancel.
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public class RibbonCustomizationDialog : Form
	{
		public RibbonCustomizationDialog(UltraToolbarsManager manager, RibbonCustomizationType customizationType)
		{
			this.Text = "Customize";
			this.ClientSize = new Size(640, 440);
			this.StartPosition = FormStartPosition.CenterParent;
			this.TabControl = new UltraTabControl { Dock = DockStyle.Fill };
			UltraTab ribbonTab = this.TabControl.Tabs.Add("customizeRibbon", "Customize Ribbon");
			UltraTab qatTab = this.TabControl.Tabs.Add("quickAccessToolbar", "Quick Access Toolbar");
			this.ribbonControl = new RibbonCustomizationControl { ToolbarsManager = manager };
			this.qatControl = new QATCustomizationControl { ToolbarsManager = manager };
			ribbonTab.TabPage.Controls.Add(this.ribbonControl);
			qatTab.TabPage.Controls.Add(this.qatControl);
			this.TabControl.SelectedTab = customizationType == RibbonCustomizationType.QuickAccessToolbar ? qatTab : ribbonTab;

			FlowLayoutPanel buttons = new FlowLayoutPanel { Dock = DockStyle.Bottom, FlowDirection = FlowDirection.RightToLeft, Height = 36 };
			Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel };
			Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK };
			buttons.Controls.Add(cancel);
			buttons.Controls.Add(ok);
			this.AcceptButton = ok;
			this.CancelButton = cancel;
			this.Controls.Add(this.TabControl);
			this.Controls.Add(buttons);
		}

		private readonly RibbonCustomizationControl ribbonControl;
		private readonly QATCustomizationControl qatControl;

		/// <summary>Hands the provider's settings to the dialog's controls: what they may change of the stock items, whether they offer the application menu's commands;
		/// the page of a part that may not be customized is left out.</summary>
		internal void Configure(StockItemModificationOption options, bool showApplicationMenuCommands, bool allowRibbon, bool allowQat)
		{
			this.TabControl.Tabs["customizeRibbon"].Visible = allowRibbon;
			this.TabControl.Tabs["quickAccessToolbar"].Visible = allowQat;
			foreach (ToolsCustomizationControl control in new ToolsCustomizationControl[] { this.ribbonControl, this.qatControl })
			{
				control.StockItemModificationOptions = options;
				control.ShowApplicationMenuCommands = showApplicationMenuCommands;
			}
		}

		/// <summary>The dialog's tabs (the ribbon's and the quick access toolbar's).</summary>
		public UltraTabControl TabControl { get; private set; }
	}
}
