// Stand-in for the vendor control library (not its code): which part of the ribbon the customization dialog opens on.
namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public enum RibbonCustomizationType
	{
		Ribbon,
		QuickAccessToolbar,
		/// <summary>The same as QuickAccessToolbar.</summary>
		QAT = QuickAccessToolbar,
	}
}
