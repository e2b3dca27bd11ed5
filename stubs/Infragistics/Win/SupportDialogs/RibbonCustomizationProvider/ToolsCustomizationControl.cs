// Stand-in for the vendor control library (not its code): what the ribbon and quick access toolbar customization controls share (shown plainly: a list of the manager's tools).
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public abstract class ToolsCustomizationControl : UserControl
	{
		private readonly ListBox tools = new ListBox { Dock = DockStyle.Fill };
		private UltraToolbarsManager toolbarsManager;

		protected ToolsCustomizationControl()
		{
			this.Dock = DockStyle.Fill;
			this.Controls.Add(this.tools);
		}

		/// <summary>The manager customized; its tools are listed.</summary>
		public UltraToolbarsManager ToolbarsManager
		{
			get { return this.toolbarsManager; }
			set
			{
				this.toolbarsManager = value;
				this.tools.Items.Clear();
				if (value != null)
					foreach (ToolBase tool in value.Tools)
						this.tools.Items.Add(tool.SharedProps.Caption ?? tool.Key);
			}
		}

		/// <summary>What the user may change of the stock (built-in) items.</summary>
		public StockItemModificationOption StockItemModificationOptions { get; set; }
	}
}
