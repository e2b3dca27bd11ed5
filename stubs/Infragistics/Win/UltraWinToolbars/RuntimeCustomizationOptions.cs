// Stand-in for the vendor control library (not its code): what the user may customize in the toolbars at run time.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	[Flags]
	public enum RuntimeCustomizationOptions
	{
		None = 0,
		AllowAltClickToolDragging = 1,
		AllowCustomizeDialog = 2,
		AllowImageEditing = 4,
		AllowToolbarCustomizing = 8,
		All = AllowAltClickToolDragging | AllowCustomizeDialog | AllowImageEditing | AllowToolbarCustomizing,
		AllowHiding = 16,
		AllowMoving = 32,
	}
}
