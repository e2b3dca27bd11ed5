// Stand-in for the vendor control library (not its code): the component that shows the ribbon customization dialog for a toolbars manager's ribbon.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public class UltraRibbonCustomizationProvider : Component, IRibbonCustomizationProvider
	{
		public UltraRibbonCustomizationProvider()
		{
		}

		public UltraRibbonCustomizationProvider(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>Raised with the dialog before it shows.</summary>
		public event EventHandler<BeforeCustomizationDialogDisplayedEventArgs> BeforeCustomizationDialogDisplayed;

		public bool AllowRibbonCustomization { get; set; } = true;
		public bool AllowQATCustomization { get; set; } = true;
		public bool ShowApplicationMenuCommands { get; set; }
		public StockItemModificationOption StockItemModificationOptions { get; set; } = StockItemModificationOption.All;

		public bool AllowQATCustomizationResolved
		{
			get { return this.AllowQATCustomization; }
		}

		public bool AllowRibbonCustomizationResolved
		{
			get { return this.AllowRibbonCustomization; }
		}

		/// <summary>Shows the dialog modally on the part asked for, after BeforeCustomizationDialogDisplayed; Cancel when that part may not be customized.</summary>
		public DialogResult ShowCustomizationDialog(UltraToolbarsManager manager, RibbonCustomizationType customizationType)
		{
			bool allowed = customizationType == RibbonCustomizationType.QuickAccessToolbar ? this.AllowQATCustomizationResolved : this.AllowRibbonCustomizationResolved;
			if (!allowed)
				return DialogResult.Cancel;
			using (RibbonCustomizationDialog dialog = new RibbonCustomizationDialog(manager, customizationType))
			{
				dialog.Configure(this.StockItemModificationOptions, this.ShowApplicationMenuCommands, this.AllowRibbonCustomizationResolved, this.AllowQATCustomizationResolved);
				this.OnBeforeCustomizationDialogDisplayed(new BeforeCustomizationDialogDisplayedEventArgs(dialog));
				Form owner = manager != null ? manager.DockWithinContainer as Form : null;
				return owner != null ? dialog.ShowDialog(owner) : dialog.ShowDialog();
			}
		}

		protected virtual void OnBeforeCustomizationDialogDisplayed(BeforeCustomizationDialogDisplayedEventArgs e)
		{
			if (this.BeforeCustomizationDialogDisplayed != null)
				this.BeforeCustomizationDialogDisplayed(this, e);
		}
	}
}
