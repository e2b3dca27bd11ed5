// Stand-in for the vendor control library (not its code): data of a click on the radial menu's center button.
using System;

namespace Infragistics.Win.UltraWinRadialMenu
{
	public class CenterButtonClickEventArgs : EventArgs
	{
		public CenterButtonClickEventArgs(CenterButtonClickAction action)
		{
			this.Action = action;
		}

		/// <summary>What the click did: MenuExpanded when it expanded the menu, Collapse when it collapsed it.</summary>
		public CenterButtonClickAction Action { get; private set; }
	}
}
