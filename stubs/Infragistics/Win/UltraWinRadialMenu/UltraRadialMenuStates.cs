// Stand-in for the vendor control library (not its code): the states of a radial menu that key action mappings test.
using System;

namespace Infragistics.Win.UltraWinRadialMenu
{
	[Flags]
	public enum UltraRadialMenuStates : long
	{
		None = 0,
		ActiveTool = 1,
		Expanded = 2,
		CanDrillDown = 4,
		CanNavigateBack = 8,
		CenterButtonActive = 16,
		NumericGaugeTool = 32,
		ListTool = 64,
	}
}
