// Stand-in for the vendor control library (not its code): which of the ribbon's own tabs, groups and tools the customization dialog lets the user change.
using System;

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	[Flags]
	public enum StockItemModificationOption
	{
		None = 0,
		Rename = 1,
		Remove = 2,
		Reorder = 4,
		All = Rename | Remove | Reorder,
	}
}
